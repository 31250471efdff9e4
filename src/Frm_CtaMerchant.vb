' Keeps merchant account records in a form. It fills the lookup combos, shows or hides fields
' based on the ERP settings, loads an existing account into the controls, and sends the control
' values to save or delete calls. Load fetches the next account number and binds every combo
' before the ERP checks hide controls and lock the form size. Save runs a fixed chain of checks;
' the first one that fails shows a timed banner through MensajeLocal and stops. After a save or
' delete succeeds, an audit entry is recorded and LimpiarControles resets the form, which also
' fetches a fresh number.
Imports System.Xml.Serialization

Public Class Frm_CtaMerchant

    Dim Resultado As String
    ''' <summary>
    ''' Holds the result of the last BuscarCuenta lookup; only the first row of its first table is
    ''' ever read.
    ''' </summary>
    Dim DatosBusqueda As New DataSet
    Private DataAlmacenes As New DataSet
    Dim DataFormaPago As New DataSet
    ''' <summary>
    ''' Last number returned by GetNextCuentaNumber; it is also copied into Txt_codigo, which is the
    ''' code Save and Delete actually send.
    ''' </summary>
    Dim Correlativo As String

    ''' <summary>
    ''' Shows the next available account number in the code box, so a blank form saves under a new
    ''' number. Every caller uses it to reset the code after clearing, saving or deleting.
    ''' </summary>
    Private Sub Correlativos()
        Correlativo = Ws.GetNextCuentaNumber()
        Txt_codigo.Text = Correlativo
    End Sub

    Private Sub Frm_CtaMerchant_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The number is fetched before any ERP check, so every configuration starts with a code
        ' even if the R3 branch exits early.
        Correlativos()
        Txt_CodAfiliacion.Focus()

        LlenarCombos()

        ' The R3 setup hides the bank, card, cash-box and payment-bank lookups but keeps Label7
        ' and Cbo_FormaPagoERP visible, because Save requires that combo in this setup. Equal
        ' Size, MaximumSize and MinimumSize stop the user from resizing the shrunken form.
        If UCase(ConfigPOS.TipoERP) = UCase("SAP") AndAlso UCase(ConfigPOS.SubTipoERP) = "R3" Then
            txt_cuentaBancaria.Visible = False
            Lbl_CuentaBanco.Visible = False
            btn_cuentaBancaria.Visible = False
            Label6.Visible = False
            txt_banco.Visible = False
            lbl_banco.Visible = False

            Txt_tarjeta.Visible = False
            Lbl_tarjeta.Visible = False
            btn_tarjeta.Visible = False

            txt_caja.Visible = False
            lbl_caja.Visible = False
            lbl_caja1.Visible = False
            btn_caja.Visible = False

            txt_banco.Visible = False
            lbl_banco.Visible = False
            btn_banco.Visible = False

            Label5.Visible = False
            Me.Size = New System.Drawing.Size(458, 390)
            Me.MaximumSize = New System.Drawing.Size(458, 390)
            Me.MinimumSize = New System.Drawing.Size(458, 390)
            ' Leaving here skips the second test, so an R3 form is never shrunk to the smaller
            ' height.
            Exit Sub
        End If

        ' Like the R3 test above, this test ignores case. Any
        ' ERP other than R3 or PROFIT also loses the ERP payment-method combo, so Save sends an
        ' empty CodFoPa.
        If UCase(ConfigPOS.TipoERP) <> "PROFIT" Then

            txt_cuentaBancaria.Visible = False
            Lbl_CuentaBanco.Visible = False
            btn_cuentaBancaria.Visible = False
            Label6.Visible = False
            txt_banco.Visible = False
            lbl_banco.Visible = False

            Txt_tarjeta.Visible = False
            Lbl_tarjeta.Visible = False
            btn_tarjeta.Visible = False

            txt_caja.Visible = False
            lbl_caja.Visible = False

            btn_caja.Visible = False

            txt_banco.Visible = False
            lbl_banco.Visible = False
            btn_banco.Visible = False

            Label5.Visible = False

            Label7.Visible = False
            Cbo_FormaPagoERP.Visible = False

            ' Smaller than the R3 height because the ERP payment combo and its label are hidden as
            ' well.
            Me.Size = New System.Drawing.Size(458, 364)
            Me.MaximumSize = New System.Drawing.Size(458, 364)
            Me.MinimumSize = New System.Drawing.Size(458, 364)
        End If

    End Sub

    ''' <summary>
    ''' Binds five combos. Each one starts with SelectedIndex -1 so the user must choose explicitly;
    ''' Save rejects an unchosen combo. The only exception is the ERP payment combo outside R3.
    ''' </summary>
    Private Sub LlenarCombos()
        Dim TableBancos As New DataSet
        ' The first returned table must have Nombre and Codigo columns; if either is missing, the
        ' column lookup returns Nothing and reading ColumnName throws.
        TableBancos = Ws.GetBancosMerchantSelectAll
        Cbo_Banco.DataSource = TableBancos.Tables(0)
        Cbo_Banco.DisplayMember = Trim(TableBancos.Tables(0).Columns("Nombre").ColumnName)
        Cbo_Banco.ValueMember = Trim(TableBancos.Tables(0).Columns("Codigo").ColumnName)
        Cbo_Banco.SelectedIndex = -1

        Dim TableMoneda As New DataTable
        TableMoneda.Reset()
        TableMoneda.Columns.Add("Valor", GetType(String))
        TableMoneda.Columns.Add("Display", GetType(String))

        ' The first column is the code Save sends as CodMoneda; BuscarCuenta selects by the same
        ' code from the stored Moneda column.
        TableMoneda.Rows.Add("VES", "Bolivares")
        TableMoneda.Rows.Add("USD", "Dolares")
        TableMoneda.Rows.Add("EUR", "Euros")

        Cbo_Moneda.DataSource = TableMoneda
        Cbo_Moneda.DisplayMember = Trim(TableMoneda.Columns("Display").ColumnName)
        Cbo_Moneda.ValueMember = Trim(TableMoneda.Columns("Valor").ColumnName)
        Cbo_Moneda.SelectedIndex = -1

        Dim TableFPago As New DataSet
        TableFPago.Reset()
        TableFPago.Tables.Add()
        TableFPago.Tables(0).Columns.Add("CodFPago", GetType(String))
        TableFPago.Tables(0).Columns.Add("Descripcion", GetType(String))
        ' In the R3 setup the schema built just above is replaced by the returned DataSet, which
        ' must also carry CodFPago and Descripcion columns.
        If UCase(ConfigPOS.TipoERP) = UCase("SAP") AndAlso UCase(ConfigPOS.SubTipoERP) = "R3" Then
            TableFPago = Ws.GetFormaPagoAll()
            Cbo_FormaPagoERP.DataSource = TableFPago.Tables(0)
            Cbo_FormaPagoERP.DisplayMember = Trim(TableFPago.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_FormaPagoERP.ValueMember = Trim(TableFPago.Tables(0).Columns("CodFPago").ColumnName)
            Cbo_FormaPagoERP.SelectedIndex = -1
        Else
            ' In this fixed list code and text are the same. Preselecting index 0 (Cheque) means a
            ' PROFIT user passes the Save check without choosing, unless LimpiarControles has
            ' since cleared the combo to -1.
            TableFPago.Tables(0).Rows.Add("Cheque", "Cheque")
            TableFPago.Tables(0).Rows.Add("Deposito", "Deposito")
            TableFPago.Tables(0).Rows.Add("Efectivo", "Efectivo")
            TableFPago.Tables(0).Rows.Add("Tarjeta", "Tarjeta")

            Cbo_FormaPagoERP.DataSource = TableFPago.Tables(0)
            Cbo_FormaPagoERP.DisplayMember = Trim(TableFPago.Tables(0).Columns("Descripcion").ColumnName)
            Cbo_FormaPagoERP.ValueMember = Trim(TableFPago.Tables(0).Columns("CodFPago").ColumnName)
            Cbo_FormaPagoERP.SelectedIndex = 0
        End If

        Dim TableTipoTarjeta As New DataTable
        TableTipoTarjeta.Reset()
        TableTipoTarjeta.Columns.Add("Valor", GetType(String))
        TableTipoTarjeta.Columns.Add("Display", GetType(String))

        ' D or C is what Save sends as TipoTarjeta; it is required only for the TNAC and TINT
        ' merchant types.
        TableTipoTarjeta.Rows.Add("D", "Débito")
        TableTipoTarjeta.Rows.Add("C", "Crédito")

        Cbo_TipoTarjeta.DataSource = TableTipoTarjeta
        Cbo_TipoTarjeta.DisplayMember = Trim(TableTipoTarjeta.Columns("Display").ColumnName)
        Cbo_TipoTarjeta.ValueMember = Trim(TableTipoTarjeta.Columns("Valor").ColumnName)
        Cbo_TipoTarjeta.SelectedIndex = -1

        Dim TableTipoFormaPagoMerchant As New DataTable
        TableTipoFormaPagoMerchant.Reset()
        TableTipoFormaPagoMerchant.Columns.Add("Valor", GetType(String))
        TableTipoFormaPagoMerchant.Columns.Add("Display", GetType(String))

        ' These codes drive both the enabling logic in the SelectedIndexChanged handler and the
        ' card-type rules in Save.
        TableTipoFormaPagoMerchant.Rows.Add("TNAC", "Tarjeta Nacional")
        TableTipoFormaPagoMerchant.Rows.Add("TINT", "Tarjeta Internacional")
        TableTipoFormaPagoMerchant.Rows.Add("TRFNAC", "Transferencia Nacional")
        TableTipoFormaPagoMerchant.Rows.Add("TRFINT", "Transferencia Internacional")
        TableTipoFormaPagoMerchant.Rows.Add("P2C", "Pago móvil")
        TableTipoFormaPagoMerchant.Rows.Add("BIO", "BioPago")
        TableTipoFormaPagoMerchant.Rows.Add("OFP", "Otro")

        Cbo_TipoFormaPagoMerchant.DataSource = TableTipoFormaPagoMerchant
        Cbo_TipoFormaPagoMerchant.DisplayMember = Trim(TableTipoFormaPagoMerchant.Columns("Display").ColumnName)
        Cbo_TipoFormaPagoMerchant.ValueMember = Trim(TableTipoFormaPagoMerchant.Columns("Valor").ColumnName)
        Cbo_TipoFormaPagoMerchant.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Hides the banner once the interval set by MensajeLocal runs out, and stops the timer so it
    ''' fires only once per message.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Me.Mensaje is needed because the parameter named Mensaje hides the banner control. A Tipo
    ''' that matches neither TipoMensaje member shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' Warnings stay up for 10 seconds, twice as long as success messages.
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
    ''' Show is non-modal, so this handler returns at once and reads no chosen value; Save only
    ''' checks that Txt_CodCtaSAP is not empty.
    ''' </summary>
    Private Sub Btn_CtaSAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CtaSAP.Click
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "BUSCARCUENTAMERCHANT"
        Busqueda.Text = "Buscar cuenta contable"
        Busqueda.Lbl_Buscar.Text = "Codigo/Nombre"
        Busqueda.Show()
        Busqueda.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' The card-type combo and the percentage boxes are not reset directly. Setting the merchant
    ''' type to -1 raises its SelectedIndexChanged handler, which clears and disables them.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_codigo.Text = ""
        Txt_CodAfiliacion.Text = ""
        Txt_nombre.Text = ""
        Txt_CodCtaSAP.Text = ""
        Lbl_Descripcion.Text = ""

        txt_cuentaBancaria.Text = ""
        Lbl_CuentaBanco.Text = ""
        Txt_tarjeta.Text = ""
        Lbl_tarjeta.Text = ""
        txt_caja.Text = ""
        lbl_caja.Text = ""
        txt_banco.Text = ""
        lbl_banco.Text = ""

        txt_cuentaBancaria.Text = ""
        Lbl_CuentaBanco.Text = ""
        Txt_tarjeta.Text = ""
        Lbl_tarjeta.Text = ""

        Cbo_Banco.SelectedIndex = -1
        Cbo_Moneda.SelectedIndex = -1
        Cbo_FormaPagoERP.SelectedIndex = -1
        Cbo_TipoFormaPagoMerchant.SelectedIndex = -1

        ' A cleared form gets a fresh code, so the next save does not reuse the code of the record
        ' just shown.
        Correlativos()
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Handles Txt_CodAfiliacion despite its name. Setting Handled stops the Enter character from
    ''' being processed further before focus moves to the name box.
    ''' </summary>
    Private Sub Txt_CodBanco_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_CodAfiliacion.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            Txt_nombre.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each check that fails shows a warning, focuses the offending control (opening combos with
    ''' DroppedDown) and exits, so only the first problem is reported per click.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        Dim Resultado As String
        Dim TipoTarjeta As String = ""
        Dim CodBanco As String = ""
        Dim CodMoneda As String = ""
        Dim CodFoPa As String = ""
        Dim CodTFPM As String = ""

        If Txt_CodAfiliacion.Text = "" Then
            MensajeLocal("Debe ingresar un código de banco", Globales.TipoMensaje.Advertencia)
            Txt_CodAfiliacion.Focus()
            Exit Sub
        End If

        If Txt_nombre.Text = "" Then
            MensajeLocal("Debe ingresar un nombre de banco", Globales.TipoMensaje.Advertencia)
            Txt_nombre.Focus()
            Exit Sub
        End If

        If Txt_CodCtaSAP.Text = "" Then
            MensajeLocal("Debe ingresar una cuenta contable", Globales.TipoMensaje.Advertencia)
            Btn_CtaSAP.Focus()
            Exit Sub
        End If

        ' CodFoPa is read only for the R3 and PROFIT setups; the existing comment below Load
        ' explains why it stays empty otherwise.
        If (UCase(ConfigPOS.TipoERP) = UCase("SAP") AndAlso UCase(ConfigPOS.SubTipoERP) = "R3") Or (UCase(ConfigPOS.TipoERP) = "PROFIT") Then
            If Cbo_FormaPagoERP.SelectedIndex < 0 Then
                MensajeLocal("Debe seleccionar un tipo de forma de pago", Globales.TipoMensaje.Advertencia)
                Cbo_FormaPagoERP.DroppedDown = True
                Cbo_FormaPagoERP.Focus()
                Exit Sub
            Else
                CodFoPa = Cbo_FormaPagoERP.SelectedValue
            End If
        End If

        ' PROFIT alone requires a bank account and a card code. The cash-box and payment-bank
        ' boxes are sent as they are, even when empty.
        If UCase(ConfigPOS.TipoERP) = "PROFIT" Then
            If txt_cuentaBancaria.Text = "" Then
                MensajeLocal("Debe ingresar una cuenta bancaria", Globales.TipoMensaje.Advertencia)
                btn_cuentaBancaria.Focus()
                Exit Sub
            End If


            If Txt_tarjeta.Text = "" Then
                MensajeLocal("Debe ingresar un código de tarjeta", Globales.TipoMensaje.Advertencia)
                btn_tarjeta.Focus()
                Exit Sub
            End If
        End If


        If Cbo_Banco.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar un banco afiliado", Globales.TipoMensaje.Advertencia)
            Cbo_Banco.DroppedDown = True
            Cbo_Banco.Focus()
            Exit Sub
        Else
            CodBanco = Cbo_Banco.SelectedValue
        End If

        If Cbo_Moneda.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
            Cbo_Moneda.DroppedDown = True
            Cbo_Moneda.Focus()
            Exit Sub
        Else
            CodMoneda = Cbo_Moneda.SelectedValue
        End If

        If Cbo_TipoFormaPagoMerchant.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar un tipo de forma de pago Merchant", Globales.TipoMensaje.Advertencia)
            Cbo_TipoFormaPagoMerchant.DroppedDown = True
            Cbo_TipoFormaPagoMerchant.Focus()
            Exit Sub
        Else
            CodTFPM = Cbo_TipoFormaPagoMerchant.SelectedValue
            ' National and international card types demand a card type here, while other types
            ' such as TRFNAC fall through with TipoTarjeta still empty.
            If CodTFPM = "TNAC" OrElse CodTFPM = "TINT" Then
                If Cbo_TipoTarjeta.SelectedIndex < 0 Then
                    MensajeLocal("Debe seleccionar un tipo de Tarjeta", Globales.TipoMensaje.Advertencia)
                    Cbo_TipoTarjeta.DroppedDown = True
                    Cbo_TipoTarjeta.Focus()
                    Exit Sub
                End If
            ElseIf CodTFPM = "BIO" Then 'Biopago, es si o si debito
                TipoTarjeta = "D"
            End If
        End If

        ' A chosen card type overrides the default above. For BIO the SelectedIndexChanged handler
        ' has already cleared and disabled this combo, so the index is -1 and "D" survives; for
        ' TRFNAC the result stays an empty string.
        If Cbo_TipoTarjeta.SelectedIndex >= 0 Then
            TipoTarjeta = Cbo_TipoTarjeta.SelectedValue
        End If

        ' Both percentage boxes are checked for every merchant type. Disabled boxes pass because
        ' the handler filled them with FormatNumber(0, 2).
        If Not IsNumeric(Txt_ISLR.Text) Then
            MensajeLocal("Debe ingresar un porcentaje válido", Globales.TipoMensaje.Advertencia)
            Txt_ISLR.Focus()
            Exit Sub
        End If

        If Not IsNumeric(Txt_PorcDebitoBancario.Text) Then
            MensajeLocal("Debe ingresar un porcentaje válido", Globales.TipoMensaje.Advertencia)
            Txt_PorcDebitoBancario.Focus()
            Exit Sub
        End If

        ' Percentages go through CDec under the current culture, which matches the "0,00" defaults
        ' and the comma key handler. An empty or non-numeric box stops the save above, before the
        ' service is called.
        Resultado = Ws.CreateUpdateCuentaMerchant(Txt_codigo.Text, Txt_nombre.Text, Txt_CodAfiliacion.Text, CodBanco, Txt_CodCtaSAP.Text, CodMoneda, txt_cuentaBancaria.Text, Txt_tarjeta.Text, txt_caja.Text, txt_banco.Text, CodFoPa, CodTFPM, TipoTarjeta, CDec(Txt_ISLR.Text), CDec(Txt_PorcDebitoBancario.Text))

        ' "0" is the only result treated as success; any other string is shown to the user as an
        ' error code.
        If Resultado = "0" Then
            MensajeLocal("Registro guardado satisfactoriamente", Globales.TipoMensaje.Exito)
            CreateAuditoria(Usuario, Me.Text, "Registro/Actualizó Cuenta Merchant", Date.Now, "Agregar/Actualizar", Usuario)
            ' LimpiarControles fetches another number itself, so the code box ends up holding the
            ' value from that second call.
            Correlativos()
            LimpiarControles()
        Else
            MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
            MsgBox("Error guardando datos. Código de error: " & Resultado, MsgBoxStyle.Critical)
            Exit Sub
        End If


    End Sub

    Private Sub Btn_Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
        ' Button2 (No) is the default, and any answer other than Yes cancels. The code deleted is
        ' whatever Txt_codigo holds at that moment.
        Dim DialogResult As DialogResult = MessageBox.Show("Esta acción borrará la opción Seleccionada. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If DialogResult <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' This writes the class-level Resultado, unlike Save, which uses its own local variable.
        Resultado = Ws.DeleteCtaMerchant(Txt_codigo.Text)
        If Resultado = "0" Then
            CreateAuditoria(Usuario, Me.Text, "Eliminó cuenta: " & Txt_codigo.Text, Date.Now, "Eliminar/Anular", Usuario)
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            LimpiarControles()
            Correlativos()
            Txt_CodAfiliacion.Focus()
        Else
            MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Opens the account search non-modally. The form is filled only when BuscarCuenta is later
    ''' called with a code.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Busqueda.Click
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "BUSCARCTAMERCHANT1"
        Busqueda.Text = "Buscar cuenta"
        Busqueda.Lbl_Buscar.Text = "código/Nombre"
        Busqueda.Show()
        Busqueda.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Public, so it can be reached from outside this form. Every column below must exist in the
    ''' first row, and each DBNull becomes an empty box, a -1 selection or 0 formatted to two
    ''' decimals. If nothing is found, only focus moves and the current controls are left as they
    ''' were.
    ''' </summary>
    Public Sub BuscarCuenta(ByVal Codigo As String)
        DatosBusqueda = Ws.GetBuscarCtaMerchant(Codigo)
        If DatosBusqueda.Tables(0).Rows.Count > 0 Then
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Codigo")) Then Txt_codigo.Text = "" Else Txt_codigo.Text = DatosBusqueda.Tables(0).Rows(0).Item("Codigo")
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Nombre")) Then Txt_nombre.Text = "" Else Txt_nombre.Text = DatosBusqueda.Tables(0).Rows(0).Item("Nombre")

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodBancoAfiliado")) Then Cbo_Banco.SelectedIndex = -1 Else Cbo_Banco.SelectedValue = DatosBusqueda.Tables(0).Rows(0).Item("CodBancoAfiliado")
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Moneda")) Then Cbo_Moneda.SelectedIndex = -1 Else Cbo_Moneda.SelectedValue = DatosBusqueda.Tables(0).Rows(0).Item("Moneda")

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodAfiliacion")) Then Txt_CodAfiliacion.Text = "" Else Txt_CodAfiliacion.Text = DatosBusqueda.Tables(0).Rows(0).Item("CodAfiliacion")

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodCtaContable")) Then Txt_CodCtaSAP.Text = "" Else Txt_CodCtaSAP.Text = DatosBusqueda.Tables(0).Rows(0).Item("CodCtaContable")
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("NombreCtaContable")) Then Lbl_Descripcion.Text = "" Else Lbl_Descripcion.Text = DatosBusqueda.Tables(0).Rows(0).Item("NombreCtaContable")

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodigoBancoProfit")) Then txt_cuentaBancaria.Text = "" Else txt_cuentaBancaria.Text = DatosBusqueda.Tables(0).Rows(0).Item("CodigoBancoProfit")
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("NombreBancoProfit")) Then Lbl_CuentaBanco.Text = "" Else Lbl_CuentaBanco.Text = DatosBusqueda.Tables(0).Rows(0).Item("NombreBancoProfit")

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodigoTarjetaProfit")) Then Txt_tarjeta.Text = "" Else Txt_tarjeta.Text = DatosBusqueda.Tables(0).Rows(0).Item("CodigoTarjetaProfit")
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("NombreTarjetaProfit")) Then Lbl_tarjeta.Text = "" Else Lbl_tarjeta.Text = DatosBusqueda.Tables(0).Rows(0).Item("NombreTarjetaProfit")


            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodigoCajaProfit")) Then txt_caja.Text = "" Else txt_caja.Text = DatosBusqueda.Tables(0).Rows(0).Item("CodigoCajaProfit")
            ' The name label is blanked whenever the code column is null, without checking the
            ' name column itself.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodigoCajaProfit")) Then lbl_caja.Text = "" Else lbl_caja.Text = DatosBusqueda.Tables(0).Rows(0).Item("NombreCajaProfit")

            ' The bank box is filled from CodigoBancoFPagoProfit, the bank Save sends.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodigoBancoFPagoProfit")) Then txt_banco.Text = "" Else txt_banco.Text = DatosBusqueda.Tables(0).Rows(0).Item("CodigoBancoFPagoProfit")
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodigoBancoFPagoProfit")) Then lbl_banco.Text = "" Else lbl_banco.Text = DatosBusqueda.Tables(0).Rows(0).Item("NombreBancoFPagoProfit")


            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("FormaPagoProfit")) Then Cbo_FormaPagoERP.SelectedIndex = -1 Else Cbo_FormaPagoERP.SelectedValue = DatosBusqueda.Tables(0).Rows(0).Item("FormaPagoProfit")
            ' The merchant type is set before the card type and percentages, because its
            ' SelectedIndexChanged handler can clear those controls. Loading them afterwards keeps
            ' the stored values, even when the handler has just disabled the boxes.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("TipoFPagoMerchant")) Then Cbo_TipoFormaPagoMerchant.SelectedIndex = -1 Else Cbo_TipoFormaPagoMerchant.SelectedValue = DatosBusqueda.Tables(0).Rows(0).Item("TipoFPagoMerchant")
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("TipoTarjeta")) Then Cbo_TipoTarjeta.SelectedIndex = -1 Else Cbo_TipoTarjeta.SelectedValue = DatosBusqueda.Tables(0).Rows(0).Item("TipoTarjeta")

            ' FormatNumber follows the current culture, so a stored 3.5 appears as 3,50 under a
            ' comma-decimal culture, which is the format Save later reads back through IsNumeric
            ' and CDec.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("PorcRetISLR")) Then Txt_ISLR.Text = FormatNumber(0, 2) Else Txt_ISLR.Text = FormatNumber(DatosBusqueda.Tables(0).Rows(0).Item("PorcRetISLR"), 2)
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("PorcDebBanc")) Then Txt_PorcDebitoBancario.Text = FormatNumber(0, 2) Else Txt_PorcDebitoBancario.Text = FormatNumber(DatosBusqueda.Tables(0).Rows(0).Item("PorcDebBanc"), 2)

            Txt_nombre.Focus()
            ' Delete is enabled only after a record has been loaded.
            Btn_Eliminar.Enabled = True

        Else
            Txt_nombre.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Like the other lookup buttons, it only opens the search form with its own Caso; the matching
    ''' text box is not filled here.
    ''' </summary>
    Private Sub btn_cuentaBancaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cuentaBancaria.Click
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "BUSCARCUENTABANCARIAMERCHANT"
        Busqueda.Text = "Buscar cuenta bancaria"
        Busqueda.Lbl_Buscar.Text = "Codigo/Nombre"
        Busqueda.Show()
        Busqueda.Txt_Filtro.Focus()
    End Sub

    Private Sub btn_tarjeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_tarjeta.Click
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "BUSCARTARJETAMERCHANT"
        Busqueda.Text = "Buscar tarjeta"
        Busqueda.Lbl_Buscar.Text = "Codigo/Nombre"
        Busqueda.Show()
        Busqueda.Txt_Filtro.Focus()
    End Sub

    Private Sub btn_banco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_banco.Click
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "BUSCARBANCOFORMAPAGOMERCHANT"
        Busqueda.Text = "Buscar banco"
        Busqueda.Lbl_Buscar.Text = "Codigo/Nombre"
        Busqueda.Show()
        Busqueda.Txt_Filtro.Focus()
    End Sub

    Private Sub btn_caja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_caja.Click
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "BUSCARCAJAERPFORMAPAGOMERCHANT"
        Busqueda.Text = "Buscar caja"
        Busqueda.Lbl_Buscar.Text = "Codigo/Nombre"
        Busqueda.Show()
        Busqueda.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Also fires while binding in LlenarCombos and when LimpiarControles sets -1. With no value
    ''' selected, the Else branch resets the card type and both percentages to 0,00 and disables
    ''' them.
    ''' </summary>
    Private Sub Cbo_TipoFormaPagoMerchant_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_TipoFormaPagoMerchant.SelectedIndexChanged
        Try
            ' Only TNAC and TINT unlock the card type and percentage fields, matching the types
            ' for which Save demands a card type.
            If Cbo_TipoFormaPagoMerchant.SelectedValue IsNot Nothing AndAlso (Cbo_TipoFormaPagoMerchant.SelectedValue = "TNAC" OrElse Cbo_TipoFormaPagoMerchant.SelectedValue = "TINT") Then
                Txt_ISLR.Enabled = True
                Txt_PorcDebitoBancario.Enabled = True
                Cbo_TipoTarjeta.Enabled = True
            Else
                Txt_ISLR.Enabled = False
                Txt_ISLR.Text = FormatNumber(0, 2)
                Txt_PorcDebitoBancario.Enabled = False
                Txt_PorcDebitoBancario.Text = FormatNumber(0, 2)

                Cbo_TipoTarjeta.SelectedIndex = -1
                Cbo_TipoTarjeta.Enabled = False

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Txt_ISLR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_ISLR.KeyDown
        SoloNum(sender, e)
        ' Enter moves focus in a fixed order: ISLR, then bank debit percentage, then the
        ' accounting account box.
        If e.KeyCode = Keys.Enter Then
            Txt_PorcDebitoBancario.Focus()
        End If
    End Sub

    Private Sub Txt_PorcDebitoBancario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_PorcDebitoBancario.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            Txt_CodCtaSAP.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shared by both percentage boxes, so both get the same decimal-separator key handling before
    ''' the culture-based parsing in Save.
    ''' </summary>
    Private Sub Txt_PorcDebitoBancario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_PorcDebitoBancario.KeyPress, Txt_ISLR.KeyPress
        DecimalPointComa(sender, e)
    End Sub

End Class
