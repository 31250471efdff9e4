' Maintains payment-method records through the web service object Ws, using one form for creating,
' editing and deleting. On load, the form gets the next code from the service, fills the combos
' and calls LimpiarControles, which loads the "HDR" dataset into DatosFormaPago with an empty key
' and resets every control. BuscarFormaPago is public so another form can load an existing record
' into the same dataset and the controls. Btn_Guardar_Click validates the inputs, then either
' overwrites the first HDR row or adds a new one, and sends the whole dataset back to the service;
' a result of "0" means success. The lookup buttons only configure and show Frm_Busqueda with a
' Caso string, and MensajeLocal shows a coloured banner that Timer1 hides.
Imports BELRINIA.Globales

Public Class Frm_FormasPagoProfit2K8

    ''' <summary>
    ''' Holds the string returned by the last save or delete call; only "0" is treated as success.
    ''' </summary>
    Dim Resultado As String

    Dim Datos As New DataSet

    ''' <summary>
    ''' Shared between BuscarFormaPago, LimpiarControles and the save handler: whichever call last
    ''' replaced it decides whether saving updates row 0 of "HDR" or inserts a new row.
    ''' </summary>
    Dim DatosFormaPago As New DataSet

    ''' <summary>
    ''' Backs Cbo_Moneda, with a display name in "Valor" and a currency code in "Index", so
    ''' SelectedValue yields codes such as "USD".
    ''' </summary>
    Dim Dt_CboMoneada As New DataTable

    Dim Correlativo As String

    ''' <summary>
    ''' IdFPagoSAP and TarjetaCredito have no control on this form; they are filled by
    ''' BuscarFormaPago or by outside code, cleared by LimpiarControles and copied into the row on
    ''' save.
    ''' </summary>
    Public IdFPagoSAP As String

    ''' <summary>
    ''' Set to "Tarjeta" for credit or debit card types and "Otro" for everything else whenever
    ''' Cbo_formapago changes; this form never reads it.
    ''' </summary>
    Public TipoPago As String

    Public TarjetaCredito As String

    ''' <summary>
    ''' Every time the form is activated, focus returns to the description box.
    ''' </summary>
    Private Sub Frm_FormasPago_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        Txt_descripcion.Focus()

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts go through the buttons' click handlers, so they run the same validation:
    ''' F2 saves, F3 searches, F4 clears and Escape closes.
    ''' </summary>
    Private Sub Frm_Usuarios_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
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
    ''' Asks the service for the next free payment-method code and shows it as the default key for a
    ''' new record.
    ''' </summary>
    Private Sub Correlativos()

        Correlativo = Ws.GetNextFormasPagoNumber()

        Txt_codfpago.Text = Correlativo


    End Sub
    ''' <summary>
    ''' The same shared helper FocoTexto runs on focus gain (argument 1) and loss (argument 2) for
    ''' these text boxes.
    ''' </summary>
    Private Sub ObtenerFoco(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_descripcion.GotFocus, Txt_ISLR.GotFocus, Txt_CodCtaSAP.GotFocus, Txt_PorcDBancario.GotFocus
        FocoTexto(sender, 1)
    End Sub
    ''' <summary>
    ''' Both percentage boxes pass every key through SoloNum, which keeps their text suitable for
    ''' the CDec conversions done on save.
    ''' </summary>
    Private Sub Txt_PorcDBancario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PorcDBancario.KeyDown
        SoloNum(sender, e)
    End Sub
    Private Sub Txt_ISLR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_ISLR.KeyDown
        SoloNum(sender, e)
    End Sub
    Private Sub DejarFoco(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_descripcion.LostFocus, Txt_CodCtaSAP.LostFocus, Txt_PorcDBancario.LostFocus, Txt_ISLR.LostFocus
        FocoTexto(sender, 2)
    End Sub
    ''' <summary>
    ''' Turns Enter into Tab so the user can move to the next field; marking the key handled stops
    ''' the carriage return from reaching the box.
    ''' </summary>
    Private Sub CamposEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_descripcion.KeyPress, Txt_CodCtaSAP.KeyPress, Txt_ISLR.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    ''' <summary>
    ''' Correlativos runs here and again inside LimpiarControles, so the code box ends up with the
    ''' service's next number.
    ''' </summary>
    Private Sub Frm_Usuarios_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Correlativos()

        Dim dt As New DataSet
        dt = Ws.GetTipoFormaPagoAll

        For Each row As DataRow In dt.Tables(0).Rows
            Cbo_formapago.Items.Add(row("TipoFormaPago"))
        Next

        ' These four fixed names are the only values the Requiere* checks recognise.
        Cbo_FormaPagoERP.Items.Add("Cheque")
        Cbo_FormaPagoERP.Items.Add("Deposito")
        Cbo_FormaPagoERP.Items.Add("Efectivo")
        Cbo_FormaPagoERP.Items.Add("Tarjeta")

        'Agrego datos al DataTable
        Dt_CboMoneada.Reset()
        ' Reset clears any earlier columns and rows, so a second load does not add duplicate
        ' columns.
        Dt_CboMoneada.Columns.Add("Valor", GetType(String))
        Dt_CboMoneada.Columns.Add("Index", GetType(String))
        Dt_CboMoneada.Rows.Add("DOLARES", "USD")
        Dt_CboMoneada.Rows.Add("EUROS", "EUR")
        Dt_CboMoneada.Rows.Add("PESOS", "COP")

        'Agrego DataTable al Cbo_Moneda
        Cbo_Moneda.DataSource = Dt_CboMoneada
        ' Trim on the column names just returns "Valor" and "Index", binding the names for display
        ' and the codes as values.
        Cbo_Moneda.DisplayMember = Trim((Dt_CboMoneada.Columns("Valor").ColumnName))
        Cbo_Moneda.ValueMember = Trim((Dt_CboMoneada.Columns("Index").ColumnName))

        ' Loads the empty "HDR" dataset; without it the Rows.Count check in the save handler would
        ' have no table to read.
        LimpiarControles()
        Txt_descripcion.Focus()

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, showing a red banner and focusing the
    ''' offending control, so at most one message appears per click.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As System.EventArgs) Handles Btn_Guardar.Click
        If (Txt_descripcion.TextLength = 0) Then
            Call MensajeLocal("Debe ingresar una descripción", Globales.TipoMensaje.Advertencia)
            Txt_descripcion.Focus()
            Exit Sub
        End If

        If (Me.Cbo_formapago.Text = "") Then
            Call MensajeLocal("Debe ingresar una forma de pago", Globales.TipoMensaje.Advertencia)
            Cbo_formapago.Focus()
            Exit Sub
        End If

        If (Txt_CodCtaSAP.TextLength = 0) Then
            Call MensajeLocal("Debe ingresar una cuenta SAP", Globales.TipoMensaje.Advertencia)
            Txt_CodCtaSAP.Focus()
            Exit Sub
        End If

        If (Txt_ISLR.TextLength = 0) Then
            Call MensajeLocal("Debe ingresar la contraseña", Globales.TipoMensaje.Advertencia)
            Txt_ISLR.Focus()
            Exit Sub
        End If

        If (Txt_PorcDBancario.TextLength = 0) Then
            Call MensajeLocal("Debe ingresar el porcentaje del débito bancario", Globales.TipoMensaje.Advertencia)
            Txt_PorcDBancario.Focus()
            Exit Sub
        End If

        If (Cbo_FormaPagoERP.Text.Length = 0) Then
            Call MensajeLocal("Debe ingresar el tipo de forma de pago ERP", Globales.TipoMensaje.Advertencia)
            Cbo_FormaPagoERP.Focus()
            Exit Sub
        End If
        ' The ERP type picks the extra fields that are required. "Tarjeta" needs a box and a card,
        ' "Cheque" needs a box and a bank, "Deposito" needs only a bank account, and "Efectivo"
        ' needs only a box.
        If (RequiereCaja(Cbo_FormaPagoERP.Text) And txt_caja.Text = "") Then
            Call MensajeLocal("Debe ingresar la caja", Globales.TipoMensaje.Advertencia)
            btn_caja.Focus()
            Exit Sub
        End If
        If (RequiereBanco(Cbo_FormaPagoERP.Text) And txt_banco.Text = "") Then
            Call MensajeLocal("Debe ingresar el banco", Globales.TipoMensaje.Advertencia)
            btn_banco.Focus()
            Exit Sub
        End If
        If (RequiereCuentaBancaria(Cbo_FormaPagoERP.Text) And txt_cuentaBancaria.Text = "") Then
            Call MensajeLocal("Debe ingresar la cuenta bancaria", Globales.TipoMensaje.Advertencia)
            btn_cuentaBancaria.Focus()
            Exit Sub
        End If
        If (RequiereTarjeta(Cbo_FormaPagoERP.Text) And Txt_tarjeta.Text = "") Then
            Call MensajeLocal("Debe ingresar la tarjeta", Globales.TipoMensaje.Advertencia)
            btn_tarjeta.Focus()
            Exit Sub
        End If
        ' Only the four "OM" payment types store a chosen currency; every other type is saved with
        ' the literal "BS", which BuscarFormaPago maps back to no selection.
        Dim Moneda As String = "BS"
        If (Cbo_formapago.Text = "Efectivo OM" Or Me.Cbo_formapago.Text = "Tarjeta OM" Or Me.Cbo_formapago.Text = "Pago Rapido OM" Or Me.Cbo_formapago.Text = "Transferencia OM") Then
            If (Cbo_Moneda.SelectedIndex = -1) Then
                Call MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
                Cbo_Moneda.Focus()
                Exit Sub
            End If
            ' SelectedValue is the code from the "Index" column, for example "EUR" when EUROS is
            ' chosen.
            Moneda = Cbo_Moneda.SelectedValue
        End If

        ' A row exists only after BuscarFormaPago has loaded a record, so this branch edits it in
        ' place; after LimpiarControles, the else branch appends a new row instead.
        If (DatosFormaPago.Tables("HDR").Rows.Count > 0) Then
            'Actualizamos
            DatosFormaPago.Tables("HDR").Rows(0)("CodFPago") = Txt_codfpago.Text
            DatosFormaPago.Tables("HDR").Rows(0)("Descripcion") = Txt_descripcion.Text
            DatosFormaPago.Tables("HDR").Rows(0)("TipoFPago") = Cbo_formapago.Text
            DatosFormaPago.Tables("HDR").Rows(0)("CuentaSAP") = Lbl_CuentaSap.Text
            DatosFormaPago.Tables("HDR").Rows(0)("PorcRetISLR") = CDec(Txt_ISLR.Text)
            DatosFormaPago.Tables("HDR").Rows(0)("PorcDebBanc") = CDec(Txt_PorcDBancario.Text)
            ' The flag is stored inverted: a checked box writes 0 and an unchecked box writes 1.
            ' BuscarFormaPago applies Not when reading it back.
            DatosFormaPago.Tables("HDR").Rows(0)("Activo") = If(Chk_activo.CheckState <> CheckState.Unchecked, 0, 1)
            DatosFormaPago.Tables("HDR").Rows(0)("CodCtaSAP") = Txt_CodCtaSAP.Text
            DatosFormaPago.Tables("HDR").Rows(0)("IdFPagoSAP") = Me.IdFPagoSAP
            DatosFormaPago.Tables("HDR").Rows(0)("TarjetaCredito") = Me.TarjetaCredito
            DatosFormaPago.Tables("HDR").Rows(0)("CodigoBanco") = txt_banco.Text
            DatosFormaPago.Tables("HDR").Rows(0)("CodigoTarjeta") = Txt_tarjeta.Text
            DatosFormaPago.Tables("HDR").Rows(0)("CodigoCuentaBancaria") = txt_cuentaBancaria.Text
            DatosFormaPago.Tables("HDR").Rows(0)("CodigoCajaERP") = txt_caja.Text
            DatosFormaPago.Tables("HDR").Rows(0)("FormaPagoERP") = Cbo_FormaPagoERP.Text
            DatosFormaPago.Tables("HDR").Rows(0)("Moneda") = Moneda
        Else
            'Nuevo
            Dim Drow As DataRow = DatosFormaPago.Tables("HDR").NewRow
            Drow("CodFPago") = Txt_codfpago.Text
            Drow("Descripcion") = Txt_descripcion.Text
            Drow("TipoFPago") = Cbo_formapago.Text
            Drow("CuentaSAP") = Lbl_CuentaSap.Text
            Drow("PorcRetISLR") = CDec(Txt_ISLR.Text)
            Drow("PorcDebBanc") = CDec(Txt_PorcDBancario.Text)
            Drow("Activo") = If(Chk_activo.CheckState <> CheckState.Unchecked, 0, 1)
            Drow("CodCtaSAP") = Txt_CodCtaSAP.Text
            Drow("IdFPagoSAP") = Me.IdFPagoSAP
            Drow("TarjetaCredito") = Me.TarjetaCredito
            Drow("CodigoBanco") = txt_banco.Text
            Drow("CodigoTarjeta") = Txt_tarjeta.Text
            Drow("CodigoCuentaBancaria") = txt_cuentaBancaria.Text
            Drow("CodigoCajaERP") = txt_caja.Text
            Drow("FormaPagoERP") = Cbo_FormaPagoERP.Text
            Drow("Moneda") = Moneda
            DatosFormaPago.Tables("HDR").Rows.Add(Drow)
        End If


        ' The whole dataset is sent, so the service sees either the edited row or the single added
        ' row.
        Resultado = Ws.CreateUpdateCondicionPago(DatosFormaPago)
        If (Resultado = "0") Then

            Call CreateAuditoria(Usuario, Me.Text, "Guardó/Actualizó Forma de pago: " & Txt_codfpago.Text, Date.Now, "Agregar/Actualizar", Globales.Usuario)
            Call MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)
            ' On success the form is reset for a new entry, and the dataset is reloaded, so a
            ' later save inserts again rather than editing this row.
            Call LimpiarControles()
            Call Correlativos()
        Else
            Call MensajeLocal(Globales.msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Exact, case-sensitive comparisons against the names added to Cbo_FormaPagoERP; any other
    ''' text requires none of the extra fields.
    ''' </summary>
    Private Function RequiereCaja(TipoFormaPago As String) As Boolean
        Return (TipoFormaPago = "Efectivo" Or TipoFormaPago = "Cheque" Or TipoFormaPago = "Tarjeta")
    End Function
    Private Function RequiereTarjeta(TipoFormaPago As String) As Boolean
        Return (TipoFormaPago = "Tarjeta")
    End Function
    Private Function RequiereBanco(TipoFormaPago As String) As Boolean
        Return (TipoFormaPago = "Cheque")
    End Function
    Private Function RequiereCuentaBancaria(TipoFormaPago As String) As Boolean
        Return (TipoFormaPago = "Deposito")
    End Function

    ''' <summary>
    ''' Returns the form to "new record" mode. It reloads the dataset with an empty key, clears
    ''' every field and hidden value, unlocks the code box, disables delete and fetches a fresh code
    ''' at the end.
    ''' </summary>
    Private Sub LimpiarControles()
        DatosFormaPago = Ws.GetFormaPagoSelect("")
        Txt_codfpago.Text = ""
        Txt_descripcion.Text = ""
        Txt_CodCtaSAP.Text = ""
        ' Assigning the integer 0 puts "0" in the percentage boxes, so CDec on save has a number
        ' even when the fields stay disabled.
        Txt_ISLR.Text = 0
        Txt_PorcDBancario.Text = 0
        Lbl_CuentaSap.Text = ""
        IdFPagoSAP = ""
        TarjetaCredito = ""
        txt_cuentaBancaria.Text = ""
        Txt_tarjeta.Text = ""
        Lbl_cuentaBancaria.Text = ""
        lbl_tarjeta.Text = ""
        txt_caja.Text = ""
        lbl_caja.Text = ""
        txt_banco.Text = ""
        lbl_banco.Text = ""
        Cbo_formapago.SelectedIndex = -1
        Cbo_FormaPagoERP.SelectedIndex = -1
        Cbo_Moneda.SelectedIndex = -1

        Chk_activo.Checked = False
        ' The code is only editable for new records; BuscarFormaPago locks it once a record is
        ' loaded.
        Txt_codfpago.ReadOnly = False
        Btn_Eliminar.Enabled = False
        Txt_descripcion.Focus()
        Correlativos()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Deletes the record whose code is in Txt_codfpago; the button is enabled only after
    ''' BuscarFormaPago has loaded one.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As System.EventArgs) Handles Btn_Eliminar.Click
        ' The second button, No, is the default, so pressing Enter by accident cancels the delete.
        Dim result As DialogResult = MessageBox.Show("Esta acción borrará la forma de pago seleccionada. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If (result <> DialogResult.Yes) Then : Exit Sub : End If

        Resultado = Ws.DeleteFormaPago(Txt_codfpago.Text)

        If (Resultado = "0") Then
            Call CreateAuditoria(Usuario, Me.Text, "Elimino forma de pago: " & Txt_codfpago.Text, Date.Now, "Eliminar/Anular", Globales.Usuario)
            Call MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)
            Call LimpiarControles()
            Call Correlativos()
        Else
            Call MensajeLocal(Globales.msg_app_delete_error, Globales.TipoMensaje.Advertencia)
        End If

    End Sub
    ''' <summary>
    ''' Public entry point that loads a record by code into the dataset and the controls. Each
    ''' column goes through an IsDBNull check so nulls become empty text, false or no selection
    ''' instead of failing the assignment.
    ''' </summary>
    Public Sub BuscarFormaPago(CodFPago As String)

        DatosFormaPago = Ws.GetFormaPagoSelect(CodFPago)


        If (DatosFormaPago.Tables("HDR").Rows.Count > 0) Then

            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("CodFPago"))) Then
                Txt_codfpago.Text = ""
            Else
                Txt_codfpago.Text = DatosFormaPago.Tables("HDR").Rows(0)("CodFPago")
            End If

            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("Descripcion"))) Then
                Txt_descripcion.Text = ""
            Else
                Txt_descripcion.Text = DatosFormaPago.Tables("HDR").Rows(0)("Descripcion")
            End If

            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("TipoFPago"))) Then
                Cbo_formapago.Text = ""
            Else
                ' When this text matches a combo item it changes the selection and fires
                ' Cbo_formapago_SelectedIndexChanged, which may zero the percentages and default
                ' the currency; the stored values assigned below then overwrite those defaults.
                Cbo_formapago.Text = DatosFormaPago.Tables("HDR").Rows(0)("TipoFPago")
            End If

            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("CuentaSAP"))) Then
                Lbl_CuentaSap.Text = ""
            Else
                Lbl_CuentaSap.Text = DatosFormaPago.Tables("HDR").Rows(0)("CuentaSAP")
            End If

            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("PorcRetISLR"))) Then
                Txt_ISLR.Text = ""
            Else
                Txt_ISLR.Text = DatosFormaPago.Tables("HDR").Rows(0)("PorcRetISLR")
            End If

            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("PorcDebBanc"))) Then
                Txt_PorcDBancario.Text = ""
            Else
                Txt_PorcDBancario.Text = DatosFormaPago.Tables("HDR").Rows(0)("PorcDebBanc")
            End If

            ' Negated on load to match the inverted value written on save.
            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("Activo"))) Then
                Chk_activo.Checked = False
            Else
                Chk_activo.Checked = Not (DatosFormaPago.Tables("HDR").Rows(0)("Activo"))
            End If

            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("CodCtaSAP"))) Then
                Txt_CodCtaSAP.Text = ""
            Else
                Txt_CodCtaSAP.Text = DatosFormaPago.Tables("HDR").Rows(0)("CodCtaSAP")
            End If
            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("IdFPagoSAP"))) Then
                Me.IdFPagoSAP = ""
            Else
                Me.IdFPagoSAP = DatosFormaPago.Tables("HDR").Rows(0)("IdFPagoSAP")
            End If
            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("TarjetaCredito"))) Then
                Me.TarjetaCredito = ""
            Else
                Me.TarjetaCredito = DatosFormaPago.Tables("HDR").Rows(0)("TarjetaCredito")
            End If

            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("CodigoBanco"))) Then
                txt_banco.Text = ""
            Else
                txt_banco.Text = DatosFormaPago.Tables("HDR").Rows(0)("CodigoBanco")
            End If

            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("CodigoTarjeta"))) Then
                Txt_tarjeta.Text = ""
            Else
                Txt_tarjeta.Text = DatosFormaPago.Tables("HDR").Rows(0)("CodigoTarjeta")
            End If
            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("CodigoCuentaBancaria"))) Then
                txt_cuentaBancaria.Text = ""
            Else
                txt_cuentaBancaria.Text = DatosFormaPago.Tables("HDR").Rows(0)("CodigoCuentaBancaria")
            End If
            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("CodigoCajaERP"))) Then
                txt_caja.Text = ""
            Else
                txt_caja.Text = DatosFormaPago.Tables("HDR").Rows(0)("CodigoCajaERP")
            End If

            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("FormaPagoERP"))) Then
                Cbo_FormaPagoERP.Text = ""
            Else
                Cbo_FormaPagoERP.Text = DatosFormaPago.Tables("HDR").Rows(0)("FormaPagoERP")
            End If
            ' "BS", the value saved for non-"OM" types, has no entry in the currency table, so it
            ' shows as no selection.
            If (IsDBNull(DatosFormaPago.Tables("HDR").Rows(0)("Moneda"))) Then
                Cbo_Moneda.SelectedIndex = -1
            ElseIf (DatosFormaPago.Tables("HDR").Rows(0)("Moneda") = "BS") Then
                Cbo_Moneda.SelectedIndex = -1
            Else
                Cbo_Moneda.SelectedValue = DatosFormaPago.Tables("HDR").Rows(0)("Moneda")
            End If

            ' After a successful load, the key is locked and delete becomes available; when no row
            ' is found nothing is changed except focus.
            Txt_codfpago.ReadOnly = True
            Txt_descripcion.Focus()
            Btn_Eliminar.Enabled = True


        Else
            Txt_descripcion.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the search window without waiting for it; this form only sets the Caso and labels, and
    ''' a chosen record is expected to arrive through BuscarFormaPago.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As System.EventArgs) Handles Btn_Busqueda.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCARFORMAPAGO"
        Frm.Text = "Buscar forma pago"
        Frm.Lbl_Buscar.Text = "Id. forma pago/Descripción"
        Frm.Show()
        Frm.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Fires once after MensajeLocal starts the timer, hides the banner and stops, so each message
    ''' shows for one interval only.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' The parameter Mensaje hides the banner control of the same name, which is why the control is
    ''' reached through Me.Mensaje.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Warnings stay red for 10000 ms and successes green for 5000 ms; any other Tipo value
        ' changes nothing.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Rojo-Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito ' Verde-Guardado
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    Private Sub Btn_BusVenSap_Click(sender As Object, e As System.EventArgs)
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCARVENDEDORSAP"
        Frm.Text = "Buscar empleado de ventas SAP"
        Frm.Lbl_Buscar.Text = "Id. vendedor/Nombre"
        Frm.Show()
        Frm.Txt_Filtro.Focus()

    End Sub

    ''' <summary>
    ''' Opens the search window in "BUSCARCUENTAFORMAPAGO" mode for picking the SAP account.
    ''' </summary>
    Private Sub Btn_CtaSAP_Click(sender As Object, e As System.EventArgs) Handles Btn_CtaSAP.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCARCUENTAFORMAPAGO"
        Frm.Text = "Buscar empleado de ventas SAP"
        Frm.Lbl_Buscar.Text = "Id. vendedor/Nombre"
        Frm.Show()
        Frm.Txt_Filtro.Focus()
    End Sub

    Private Sub Txt_codfpago_TextChanged(sender As Object, e As EventArgs) Handles Txt_codfpago.TextChanged

    End Sub

    ''' <summary>
    ''' Fires on both user and code changes, including when BuscarFormaPago sets the text.
    ''' </summary>
    Private Sub Cbo_formapago_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_formapago.SelectedIndexChanged
        If (Cbo_formapago.Text = "Tarjeta crédito" Or Cbo_formapago.Text = "Tarjeta débito" Or Cbo_formapago.Text = "Tarjeta alimentación") Then
            Txt_ISLR.Enabled = True
            Txt_PorcDBancario.Enabled = True
        Else
            Txt_ISLR.Enabled = False
            Txt_PorcDBancario.Enabled = False
            ' Non-card types lose any typed percentages; for example, switching from "Tarjeta
            ' crédito" to "Efectivo" resets both boxes to 0 and disables them.
            Txt_ISLR.Text = 0
            Txt_PorcDBancario.Text = 0
        End If

        ' "Tarjeta alimentación" enables the percentages above but still counts as "Otro" here.
        If (Cbo_formapago.Text = "Tarjeta crédito" Or Cbo_formapago.Text = "Tarjeta débito") Then
            TipoPago = "Tarjeta"
        Else
            TipoPago = "Otro"
        End If
        ' "OM" types default to USD; cash and quick pay may change the currency, while transfer
        ' and card stay locked on USD. Any other type clears and disables the currency combo.
        If (Me.Cbo_formapago.Text = "Efectivo OM" Or Me.Cbo_formapago.Text = "Tarjeta OM" Or Me.Cbo_formapago.Text = "Pago Rapido OM" Or Me.Cbo_formapago.Text = "Transferencia OM") Then
            Cbo_Moneda.SelectedValue = "USD"
            If (Me.Cbo_formapago.Text = "Efectivo OM" Or Me.Cbo_formapago.Text = "Pago Rapido OM") Then
                Cbo_Moneda.Enabled = True
            ElseIf (Me.Cbo_formapago.Text = "Transferencia OM" Or Me.Cbo_formapago.Text = "Tarjeta OM") Then
                Cbo_Moneda.Enabled = False
            End If
        Else
            Cbo_Moneda.Enabled = False
            Cbo_Moneda.SelectedIndex = -1
        End If


    End Sub

    ''' <summary>
    ''' Each of these lookup buttons differs only in the Caso string and labels passed to
    ''' Frm_Busqueda.
    ''' </summary>
    Private Sub btn_cuentaBancaria_Click(sender As Object, e As EventArgs) Handles btn_cuentaBancaria.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCARCUENTABANCARIA"
        Frm.Text = "Buscar cuenta bancaria"
        Frm.Lbl_Buscar.Text = "Codigo/Nombre"
        Frm.Show()
        Frm.Txt_Filtro.Focus()
    End Sub

    Private Sub btn_tarjeta_Click(sender As Object, e As EventArgs) Handles btn_tarjeta.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCARTARJETA"
        Frm.Text = "Buscar tarjeta"
        Frm.Lbl_Buscar.Text = "Codigo/Nombre"
        Frm.Show()
        Frm.Txt_Filtro.Focus()

    End Sub

    Private Sub btn_caja_click(sender As Object, e As EventArgs) Handles btn_caja.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCARCAJAERPFORMAPAGO"
        Frm.Text = "Buscar caja"
        Frm.Lbl_Buscar.Text = "Codigo/Nombre"
        Frm.Show()
        Frm.Txt_Filtro.Focus()

    End Sub
    Private Sub btn_banco_click(sender As Object, e As EventArgs) Handles btn_banco.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCARBANCOFORMAPAGO"
        Frm.Text = "Buscar banco"
        Frm.Lbl_Buscar.Text = "Codigo/Nombre"
        Frm.Show()
        Frm.Txt_Filtro.Focus()

    End Sub

    ''' <summary>
    ''' Repeats the currency rules for selections made by the user; this event does not fire when
    ''' code sets the selection.
    ''' </summary>
    Private Sub Cbo_formapago_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Cbo_formapago.SelectionChangeCommitted
        If (Me.Cbo_formapago.Text = "Efectivo OM" Or Me.Cbo_formapago.Text = "Tarjeta OM" Or Me.Cbo_formapago.Text = "Pago Rapido OM" Or Me.Cbo_formapago.Text = "Transferencia OM") Then
            Cbo_Moneda.SelectedValue = "USD"
            If (Me.Cbo_formapago.Text = "Efectivo OM" Or Me.Cbo_formapago.Text = "Pago Rapido OM") Then
                Cbo_Moneda.Enabled = True
            ElseIf (Me.Cbo_formapago.Text = "Transferencia OM" Or Me.Cbo_formapago.Text = "Tarjeta OM") Then
                Cbo_Moneda.Enabled = False
            End If
        Else
            Cbo_Moneda.Enabled = False
            Cbo_Moneda.SelectedIndex = -1
        End If
    End Sub

End Class
