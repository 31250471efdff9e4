''' <summary>
''' Maintains one refund-method record ("forma de reintegro") at a time through calls on
''' Globales.Ws, with the working copy held in the DatosFormaReintegro dataset's HDR table.
''' LimpiarControles reloads an empty dataset and fills Txt_codfpago with the next code from
''' Correlativos. BuscarFormaPago replaces the dataset with a stored record, makes the code
''' read-only and enables Eliminar. Btn_Guardar_Click checks the fields, then either overwrites HDR
''' row 0 or adds a new row, and sends the whole dataset in one create/update call. The form-type
''' combo decides which percentage fields and which currency can be edited, and so what Moneda is
''' saved.
''' </summary>
Public Class Frm_FormasReintegro
    ''' <summary>
    ''' Status code from the last save or delete call; "0" is treated as success and anything else
    ''' as failure.
    ''' </summary>
    Dim Resultado As String
    Dim Datos As New DataSet
    ''' <summary>
    ''' Working dataset sent on save; its HDR table has at most the one row that this form reads or
    ''' writes.
    ''' </summary>
    Dim DatosFormaReintegro As New DataSet
    ''' <summary>
    ''' Fixed currency list bound to Cbo_Moneda, with the display name in Valor and the code that is
    ''' saved in Index.
    ''' </summary>
    Dim Dt_CboMoneada As New DataTable
    Dim Correlativo As String
    ''' <summary>
    ''' Carried through load and save without being shown, so a search-then-save writes back the
    ''' value that was loaded; cleared by LimpiarControles.
    ''' </summary>
    Public IdFPagoSAP As String
    Public TipoPago As String
    ''' <summary>
    ''' Like IdFPagoSAP, a hidden value kept from BuscarFormaPago until the next save or clear.
    ''' </summary>
    Public TarjetaCredito As String


    Private Sub Frm_FormasPago_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Txt_descripcion.Focus()
    End Sub

    ''' <summary>
    ''' F2, F3 and F4 fire the Guardar, Búsqueda and Cancelar buttons through PerformClick, so
    ''' shortcuts and clicks share one code path; Escape closes the form.
    ''' </summary>
    Private Sub Frm_Usuarios_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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

    'Corelativos
    Private Sub Correlativos()
        'Auto numerico
        Correlativo = Globales.Ws.GetNextFormasReintegroNumber
        Txt_codfpago.Text = Correlativo
    End Sub

    Private Sub ObtenerFoco(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_descripcion.GotFocus, Txt_CodCtaSAP.GotFocus, Txt_ISLR.GotFocus, Txt_PorcDBancario.GotFocus
        Globales.FocoTexto(sender, 1)
    End Sub

    Private Sub Txt_PorcDBancario_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PorcDBancario.KeyDown
        Globales.SoloNum(sender, e)
    End Sub

    Private Sub Txt_ISLR_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_ISLR.KeyDown
        Globales.SoloNum(sender, e)
    End Sub

    Private Sub DejarFoco(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_descripcion.LostFocus, Txt_CodCtaSAP.LostFocus, Txt_ISLR.LostFocus, Txt_PorcDBancario.LostFocus
        Globales.FocoTexto(sender, 2)
    End Sub

    ''' <summary>
    ''' Turns Enter into a Tab keystroke so the user moves to the next field; setting Handled stops
    ''' the Enter from reaching the text box. Txt_PorcDBancario is not hooked here, so Enter there
    ''' does nothing special.
    ''' </summary>
    Private Sub CamposEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_descripcion.KeyPress, Txt_CodCtaSAP.KeyPress, Txt_ISLR.KeyPress
        If (e.KeyChar = ChrW(Keys.Enter)) Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    Private Sub Frm_Usuarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Llama correlativos
        Call Correlativos()
        ' Each row's TipoFormaPago value is added as plain combo text, and the save code compares
        ' Cbo_formapago.Text against literal names such as "Tarjeta crédito" and "Efectivo OM".
        Dim Dt_Formapago As New DataSet
        Dt_Formapago = Globales.Ws.GetTipoFormaReintegroAll()
        For Each row As DataRow In Dt_Formapago.Tables(0).Rows
            Cbo_formapago.Items.Add(row("TipoFormaPago"))
        Next

        ' Reset clears any existing columns before they are added, so the Add calls below cannot
        ' fail on duplicate column names.
        Dt_CboMoneada.Reset()
        Dt_CboMoneada.Columns.Add("Valor", GetType(String))
        Dt_CboMoneada.Columns.Add("Index", GetType(String))
        Dt_CboMoneada.Rows.Add({"DOLARES", "USD"})
        Dt_CboMoneada.Rows.Add({"EUROS", "EUR"})
        Dt_CboMoneada.Rows.Add({"PESOS", "COP"})
        ' Selection is later made through SelectedValue, so code such as "USD" picks the "DOLARES"
        ' row.
        Cbo_Moneda.DataSource = Dt_CboMoneada
        Cbo_Moneda.DisplayMember = Trim(Dt_CboMoneada.Columns("Valor").ColumnName)
        Cbo_Moneda.ValueMember = Trim(Dt_CboMoneada.Columns("Index").ColumnName)

        ' Runs after the currency binding, so its SelectedIndex = -1 starts the form with no
        ' currency chosen.
        LimpiarControles()
        Txt_descripcion.Focus()


    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        'Evalua cada campo
        Try
            ' Checks run in screen order and stop at the first empty field, giving it focus. The
            ' two percentage fields are never empty after LimpiarControles, which fills them with
            ' 0.
            If Txt_descripcion.TextLength = 0 Then
                MensajeLocal("Debe ingresar una descripción", Globales.TipoMensaje.Advertencia)
                Txt_descripcion.Focus()
                Exit Sub
            End If

            If Cbo_formapago.Text = "" Then
                MensajeLocal("Debe ingresar una forma de reintegro", Globales.TipoMensaje.Advertencia)
                Cbo_formapago.Focus()
                Exit Sub
            End If

            If Txt_CodCtaSAP.TextLength = 0 Then
                MensajeLocal("Debe ingresar una cuenta SAP", Globales.TipoMensaje.Advertencia)
                Txt_CodCtaSAP.Focus()
                Exit Sub
            End If

            If Txt_ISLR.TextLength = 0 Then
                MensajeLocal("Debe ingresar la contraseña", Globales.TipoMensaje.Advertencia)
                Txt_ISLR.Focus()
                Exit Sub
            End If

            If Txt_PorcDBancario.TextLength = 0 Then
                MensajeLocal("Debe ingresar el porcentaje del débito bancario", Globales.TipoMensaje.Advertencia)
                Txt_PorcDBancario.Focus()
                Exit Sub
            End If

            ' "BS" is saved for every form type outside the four "OM" types, and only those four
            ' require a currency. For example, "Tarjeta OM" with DOLARES selected saves "USD".
            Dim Moneda As String = "BS"
            If Cbo_formapago.Text = "Efectivo OM" Or Cbo_formapago.Text = "Tarjeta OM" Or Cbo_formapago.Text = "Pago Rapido OM" Or Cbo_formapago.Text = "Transferencia OM" Then
                If Cbo_Moneda.SelectedIndex = -1 Then
                    MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
                    Cbo_Moneda.Focus()
                    Exit Sub
                End If
                ' SelectedValue is the Index column of Dt_CboMoneada, so the three-letter code is
                ' stored rather than the display name.
                Moneda = Cbo_Moneda.SelectedValue
            End If

            ' A row exists once BuscarFormaPago has loaded a record, and it is overwritten in
            ' place so the update keeps the same row. With no row, a new one is built from the HDR
            ' schema.
            If DatosFormaReintegro.Tables("HDR").Rows.Count > 0 Then
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("CodFPago") = Txt_codfpago.Text
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("Descripcion") = Txt_descripcion.Text
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("TipoFPago") = Cbo_formapago.Text
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("CuentaSAP") = Lbl_CuentaSap.Text
                ' CDec throws on text that is not a valid decimal; the Catch below then shows the
                ' message.
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("PorcRetISLR") = CDec(Txt_ISLR.Text)
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("PorcDebBanc") = CDec(Txt_PorcDBancario.Text)
                ' The stored flag is inverted: a checked or indeterminate box writes 0, and an
                ' unchecked box writes 1.
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("Activo") = If(Chk_activo.CheckState <> CheckState.Unchecked, 0, 1)
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("CodCtaSAP") = Txt_CodCtaSAP.Text
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("IdFPagoSAP") = IdFPagoSAP
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("TarjetaCredito") = TarjetaCredito
                DatosFormaReintegro.Tables("HDR").Rows(0).Item("Moneda") = Moneda
            Else
                Dim Dt_HDR As DataRow
                Dt_HDR = DatosFormaReintegro.Tables("HDR").NewRow()
                Dt_HDR.Item("CodFPago") = Txt_codfpago.Text
                Dt_HDR.Item("Descripcion") = Txt_descripcion.Text
                Dt_HDR.Item("TipoFPago") = Cbo_formapago.Text
                Dt_HDR.Item("CuentaSAP") = Lbl_CuentaSap.Text
                Dt_HDR.Item("PorcRetISLR") = CDec(Txt_ISLR.Text)
                Dt_HDR.Item("PorcDebBanc") = CDec(Txt_PorcDBancario.Text)
                Dt_HDR.Item("Activo") = If(Chk_activo.CheckState <> CheckState.Unchecked, 0, 1)
                Dt_HDR.Item("CodCtaSAP") = Txt_CodCtaSAP.Text
                Dt_HDR.Item("IdFPagoSAP") = IdFPagoSAP
                Dt_HDR.Item("TarjetaCredito") = TarjetaCredito
                Dt_HDR.Item("Moneda") = Moneda
                DatosFormaReintegro.Tables("HDR").Rows.Add(Dt_HDR)
            End If

            ' On success the audit entry is written before the form is cleared, so it still reads
            ' the saved code from Txt_codfpago.
            Resultado = Globales.Ws.CreateUpdateFormaReintegro(DatosFormaReintegro)
            If Resultado = "0" Then
                Globales.CreateAuditoria(Globales.Usuario, Me.Text, "Guardó/Actualizó Forma de reintegro: " + Me.Txt_codfpago.Text, System.DateTime.Now(), "Agregar/Actualizar", Globales.Usuario)
                MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)
                LimpiarControles()
                Call Correlativos()
            Else
                MensajeLocal(Globales.msg_app_save_error, Globales.TipoMensaje.Advertencia)
            End If

        Catch ex As Exception
            ' Errors appear both in the timed banner and in a modal dialog.
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the dataset by calling GetFormaReintegroSelect with an empty code.
    ''' Btn_Guardar_Click depends on the returned dataset having an HDR table, and adds a row to it
    ''' when it has none. This ends edit mode by unlocking the code box and disabling Eliminar.
    ''' </summary>
    Private Sub LimpiarControles()
        'Pone todos los cuadros de texto en blanco
        DatosFormaReintegro = Globales.Ws.GetFormaReintegroSelect("")
        Txt_codfpago.Text = ""
        Txt_descripcion.Text = ""
        Txt_CodCtaSAP.Text = ""
        ' Zero rather than empty keeps the required-field checks on the two percentage boxes from
        ' blocking a save for non-card types.
        Txt_ISLR.Text = 0
        Txt_PorcDBancario.Text = 0
        Lbl_CuentaSap.Text = ""
        IdFPagoSAP = ""
        TarjetaCredito = ""
        Cbo_formapago.SelectedIndex = -1
        Cbo_Moneda.SelectedIndex = -1
        Chk_activo.Checked = False
        Txt_codfpago.ReadOnly = False
        Btn_Eliminar.Enabled = False
        Txt_descripcion.Focus()
        ' Refills the code box that was just emptied, so a cleared form always shows a fresh code.
        Call Correlativos()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        'Pregunta antes de eliminar
        Dim DialogResult As DialogResult = MessageBox.Show("Esta acción borrará la forma de reintegro seleccionada. ¿Desea continuar?", Globales.msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If DialogResult = DialogResult.Yes Then
            ' Deletes by the code in Txt_codfpago, which is read-only while a loaded record is
            ' shown.
            Resultado = Globales.Ws.DeleteFormaReintegro(Txt_codfpago.Text)
            If Resultado = "0" Then
                Call Globales.CreateAuditoria(Globales.Usuario, Me.Text, "Elimino forma de reintegro: " + Me.Txt_codfpago.Text, System.DateTime.Now(), "Eliminar/Anular", Globales.Usuario)
                MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)
                Call LimpiarControles()
                Call Correlativos()
            Else
                MensajeLocal(Globales.msg_app_delete_error, Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Public entry that loads a record by code. If the first table is empty, only focus changes
    ''' and the current field values stay as they are. Each column is tested for DBNull before
    ''' conversion, and DBNull gives an empty field or no selection.
    ''' </summary>
    Public Sub BuscarFormaPago(ByVal CodFPago As String)
        DatosFormaReintegro = Globales.Ws.GetFormaReintegroSelect(CodFPago)
        If DatosFormaReintegro.Tables(0).Rows.Count > 0 Then
            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("CodFPago")) Then
                Txt_codfpago.Text = ""
            Else
                Txt_codfpago.Text = CStr(DatosFormaReintegro.Tables("HDR").Rows(0).Item("CodFPago"))
            End If

            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("Descripcion")) Then
                Txt_descripcion.Text = ""
            Else
                Txt_descripcion.Text = CStr(DatosFormaReintegro.Tables("HDR").Rows(0).Item("Descripcion"))
            End If
            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("TipoFPago")) Then
                Cbo_formapago.Text = ""
            Else
                ' When this text selects a combo item, Cbo_formapago_SelectedIndexChanged runs and
                ' may zero the percentages or set the currency to USD. The percentage and currency
                ' fields are loaded after this line, so the stored values win.
                Cbo_formapago.Text = CStr(DatosFormaReintegro.Tables("HDR").Rows(0).Item("TipoFPago"))
            End If
            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("CuentaSAP")) Then
                Lbl_CuentaSap.Text = ""
            Else
                Lbl_CuentaSap.Text = CStr(DatosFormaReintegro.Tables("HDR").Rows(0).Item("CuentaSAP"))
            End If
            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("PorcRetISLR")) Then
                Txt_ISLR.Text = ""
            Else
                Txt_ISLR.Text = CStr(DatosFormaReintegro.Tables("HDR").Rows(0).Item("PorcRetISLR"))
            End If
            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("PorcDebBanc")) Then
                Txt_PorcDBancario.Text = ""
            Else
                Txt_PorcDBancario.Text = CStr(DatosFormaReintegro.Tables("HDR").Rows(0).Item("PorcDebBanc"))
            End If
            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("Activo")) Then
                Chk_activo.Checked = False
            Else
                ' Negated because the save writes the flag inverted.
                Chk_activo.Checked = Not (DatosFormaReintegro.Tables("HDR").Rows(0).Item("Activo"))
            End If
            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("CodCtaSAP")) Then
                Txt_CodCtaSAP.Text = ""
            Else
                Txt_CodCtaSAP.Text = CStr(DatosFormaReintegro.Tables("HDR").Rows(0).Item("CodCtaSAP"))
            End If
            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("IdFPagoSAP")) Then
                IdFPagoSAP = ""
            Else
                IdFPagoSAP = CStr(DatosFormaReintegro.Tables("HDR").Rows(0).Item("IdFPagoSAP"))
            End If
            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("TarjetaCredito")) Then
                TarjetaCredito = ""
            Else
                TarjetaCredito = CStr(DatosFormaReintegro.Tables("HDR").Rows(0).Item("TarjetaCredito"))
            End If

            If IsDBNull(DatosFormaReintegro.Tables("HDR").Rows(0).Item("Moneda")) Then
                Cbo_Moneda.SelectedIndex = -1
            ElseIf DatosFormaReintegro.Tables("HDR").Rows(0).Item("Moneda") = "BS" Then
                Cbo_Moneda.SelectedIndex = -1
            Else
                Cbo_Moneda.SelectedValue = DatosFormaReintegro.Tables("HDR").Rows(0).Item("Moneda")
            End If

            Txt_codfpago.ReadOnly = True
            Txt_descripcion.Focus()
            Btn_Eliminar.Enabled = True
        Else
            Txt_descripcion.Focus()
        End If
    End Sub

    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        ' Opens the shared search form modelessly with a Caso key. Show returns at once, so this
        ' method does not read the chosen record itself.
        Dim FormaPagoBusqueda As Frm_Busqueda = New Frm_Busqueda
        FormaPagoBusqueda.StartPosition = FormStartPosition.CenterScreen
        FormaPagoBusqueda.Caso = "BUSCARFORMAREINTEGRO"
        FormaPagoBusqueda.Text = "Buscar forma reintegro"
        FormaPagoBusqueda.Lbl_Buscar.Text = "Id. forma reintegro/Descripción"
        FormaPagoBusqueda.Show()
        FormaPagoBusqueda.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' One-shot timer: hides the message banner and stops, so each MensajeLocal call shows it for a
    ''' single interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Shows text in the coloured banner and restarts Timer1 to hide it. Warnings are red for 10000
    ''' ms, i.e. 10 seconds, and success is green for 5 seconds. Any other Tipo value leaves the
    ''' banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, Tipo As Integer)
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

    Private Sub Btn_CtaSAP_Click(sender As Object, e As EventArgs) Handles Btn_CtaSAP.Click
        Dim FormaReintegroBusqueda As Frm_Busqueda = New Frm_Busqueda
        FormaReintegroBusqueda.StartPosition = FormStartPosition.CenterScreen
        FormaReintegroBusqueda.Caso = "BUSCARCUENTAFORMAREINTEGRO"
        FormaReintegroBusqueda.Text = "Buscar Cuenta Contable"
        FormaReintegroBusqueda.Lbl_Buscar.Text = "Id. Cuntea Contable/Nombre"
        FormaReintegroBusqueda.Show()
        FormaReintegroBusqueda.Txt_Filtro.Focus()
    End Sub

    Private Sub Txt_codfpago_TextChanged(sender As Object, e As EventArgs) Handles Txt_codfpago.TextChanged

    End Sub

    ''' <summary>
    ''' Only the three card types keep the percentage fields editable; every other type disables
    ''' them and resets them to 0. TipoPago becomes "Tarjeta" only for credit or debit card.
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

        ' OM types default to USD. Cash and quick payment may choose another currency, while
        ' transfer and card stay locked to USD. Non-OM types clear and lock the currency.
        If Cbo_formapago.Text = "Efectivo OM" Or Cbo_formapago.Text = "Tarjeta OM" Or Cbo_formapago.Text = "Pago Rapido OM" Or Cbo_formapago.Text = "Transferencia OM" Then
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
    ''' Repeats the currency rules of SelectedIndexChanged when the user commits a choice in the
    ''' list.
    ''' </summary>
    Private Sub Cbo_formapago_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_formapago.SelectionChangeCommitted
        If Cbo_formapago.Text = "Efectivo OM" Or Cbo_formapago.Text = "Tarjeta OM" Or Cbo_formapago.Text = "Pago Rapido OM" Or Cbo_formapago.Text = "Transferencia OM" Then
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
