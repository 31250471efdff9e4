''' <summary>
''' Windows Forms screen for creating or editing a wallet record through the `Ws` service.
''' `BuscarWallet` and `BuscarCliente` fill the form from service lookups, and `Recuperada` records
''' whether an existing wallet was loaded. Saving validates the fields and, for new wallets only,
''' checks for a duplicate currency. While the currency combo is still enabled it also checks the
''' group's balance. It then re-reads the wallet into `DatosWallet`, edits or adds its row and sends
''' the whole dataset to `CreateUpdateWallet`. `LimpiarControles` returns the form to new-wallet
''' mode after a successful save or on cancel.
''' </summary>
Public Class Frm_Wallet
    ''' <summary>
    ''' Set only by `BuscarWallet` and cleared by `LimpiarControles`. While True, saving skips the
    ''' same-client/same-currency duplicate check, because the wallet already exists.
    ''' </summary>
    Private Recuperada As Boolean = False
    ''' <summary>
    ''' Holds the last dataset returned by `GetWalletSelect`. Saving reloads it, so the row edited
    ''' and sent is the server's current copy, not the one loaded by `BuscarWallet`.
    ''' </summary>
    Dim DatosWallet As New DataSet

    ''' <summary>
    ''' `PerformClick` raises `Click` only when the button can be selected, so a disabled button
    ''' ignores its shortcut as well.
    ''' </summary>
    Private Sub Frm_Wallet_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_BuscarWallet.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Frm_Wallet_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call LlenarComboMoneda()

    End Sub

    ''' <summary>
    ''' Starts with no currency selected, so saving is refused until the user picks one. The
    ''' resulting `SelectedIndexChanged` with no value keeps both balance boxes disabled.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        Dim dt = New DataTable
        dt.TableName = "Monedas"
        dt.Columns.Add("Value", GetType(String))
        dt.Columns.Add("Display", GetType(String))
        dt.Rows.Add("USD", "USD")
        dt.Rows.Add("Bs", "Bs")

        Me.Cbo_Moneda.DataSource = dt
        Me.Cbo_Moneda.DisplayMember = Trim(dt.Columns("Display").ColumnName)
        Me.Cbo_Moneda.ValueMember = Trim(dt.Columns("Value").ColumnName)
        Me.Cbo_Moneda.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Fires once after the interval chosen in `MensajeLocal`, hides the banner and stops so it
    ''' does not repeat.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' `Tipo` values other than `Advertencia` and `Exito` change nothing. The parameter `Mensaje`
    ''' hides the panel field of the same name, which is why the panel is reached through `Me`.
    ''' Warnings stay red for 10 seconds and successes green for 5.
    ''' </summary>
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
    ''' Modal search dialog; `Caso` selects what `Frm_Busqueda` searches for.
    ''' </summary>
    Private Sub Btn_BuscarWallet_Click(sender As Object, e As EventArgs) Handles Btn_BuscarWallet.Click
        Dim Form1 As New Frm_Busqueda
        With Form1
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "WALLET"
            .Text = "Buscar Wallet"
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Uses only the first returned row. When found, the form switches to edit mode: identity,
    ''' client, currency and balance fields are locked, and the history button is enabled.
    ''' </summary>
    Sub BuscarWallet(Codigo As String)
        DatosWallet = Ws.GetWalletSelect(Codigo)

        If DatosWallet.Tables(0).Rows.Count > 0 Then
            Recuperada = True
            Btn_GeneraSerial.Enabled = False
            Txt_CodWallet.Text = DatosWallet.Tables(0).Rows(0).Item("CodWallet")
            Txt_Cliente.Text = DatosWallet.Tables(0).Rows(0).Item("CodCliente")
            Txt_GrpWallet.Text = DatosWallet.Tables(0).Rows(0).Item("GrpWallet")
            Lbl_GrpWallet.Text = DatosWallet.Tables(0).Rows(0).Item("NomGrpWallet")
            ' Setting the currency fires `SelectedIndexChanged`, which re-enables one balance box.
            ' The disabling further down must therefore come after this line.
            Cbo_Moneda.SelectedValue = DatosWallet.Tables(0).Rows(0).Item("Moneda")
            Chk_Bloqueado.Checked = DatosWallet.Tables(0).Rows(0).Item("Bloqueado")
            Txt_Saldo.Text = FormatNumber(DatosWallet.Tables(0).Rows(0).Item("Saldo"), 2)
            Txt_SaldoUsd.Text = FormatNumber(DatosWallet.Tables(0).Rows(0).Item("SaldoUsd"), 2)
            Dt_FechaDesde.Value = DatosWallet.Tables(0).Rows(0).Item("FechaActivacion")
            Dt_FechaHasta.Value = DatosWallet.Tables(0).Rows(0).Item("FechaVencimiento")

            ' Replaces the client code with the one returned by the client lookup and shows the
            ' client name.
            BuscarCliente(DatosWallet.Tables(0).Rows(0).Item("CodCliente"))

            Lbl_GrpWallet.Visible = True

            'deshabilita controles si el producto por el cual fue buscado esta activo
            Btn_GrpWallet.Enabled = False
            Btn_BuscarCliente.Enabled = False

            Txt_Cliente.Enabled = False
            ' With the combo disabled, `Btn_Guardar_Click` skips the group balance check for this
            ' loaded wallet.
            Cbo_Moneda.Enabled = False
            Txt_Saldo.Enabled = False
            Txt_SaldoUsd.Enabled = False
            Txt_CodWallet.Enabled = False


            Btn_HistoricoTransacciones.Enabled = True
        Else
            ' The form's fields are left as they were; only the warning banner appears.
            MensajeLocal($"Wallet '{Codigo}' no encontrada", Globales.TipoMensaje.Advertencia)

        End If

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Returns the form to new-wallet mode. Setting the currency index to -1 also disables both
    ''' balance boxes through `SelectedIndexChanged`.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_CodWallet.Text = ""
        Txt_GrpWallet.Text = ""
        Lbl_GrpWallet.Text = ""
        Chk_Bloqueado.Checked = False
        Txt_Saldo.Text = FormatNumber(0, 2)
        Txt_SaldoUsd.Text = FormatNumber(0, 2)
        Cbo_Moneda.SelectedIndex = -1
        Btn_GrpWallet.Enabled = True
        Btn_BuscarCliente.Enabled = True
        Txt_Cliente.Enabled = True
        Txt_Cliente.Text = ""
        Lbl_Cliente.Text = ""
        Dt_FechaDesde.Value = Date.Today
        Dt_FechaHasta.Value = Date.Today
        Btn_BuscarCliente.Enabled = True
        Btn_GeneraSerial.Enabled = True
        Btn_HistoricoTransacciones.Enabled = False
        Recuperada = False
    End Sub

    ''' <summary>
    ''' Validations run in order and stop at the first failure, so the user sees one message at a
    ''' time.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Trim(Txt_CodWallet.Text) = "" Then
            MensajeLocal("Debe ingresar el codigo de la tarjeta", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Trim(Txt_GrpWallet.Text) = "" Then
            MensajeLocal("Debe seleccionar un grupo de Wallets", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Cbo_Moneda.SelectedIndex <= -1 Then
            MensajeLocal("Debe una Moneda", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Trim(Txt_Cliente.Text) = "" Then
            MensajeLocal("Debe asignar un cliente", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        'Validación para que no pueda haber dos wallets con el mismo tipo de moneda del mismo cliente
        If Not Recuperada Then
            If Ws.GetWalletVerificaTipoMonedaExists(Txt_Cliente.Text, Cbo_Moneda.SelectedValue) Then
                MensajeLocal($"Ya existe una wallet con el tipo de moneda seleccionada para este cliente", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        'Si hubo un error recuperando el grupo (TimeOut) evita continuar cargando el movimiento
        Dim Data As New DataSet
        ' Compares the bolivar balance against the group's `Saldo`; for example, 150.00 against a
        ' group balance of 100 is refused. A missing table or row is treated as a failed lookup,
        ' and the save stops.
        If Cbo_Moneda.Enabled = True Then
            Data = Ws.GetGrupoWalletByCodigo(Txt_GrpWallet.Text)
            If Data.Tables.Count > 0 AndAlso Data.Tables(0).Rows.Count > 0 Then
                If CDec(Txt_Saldo.Text) > Data.Tables(0).Rows(0).Item("Saldo") Then
                    MensajeLocal("El saldo a asignar es mayor al saldo disponible en el grupo de wallet", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            Else
                MensajeLocal("Error comprobando saldo del grupo de wallet", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If
        'Ingresa en la tabla donde se guardan los datos
        DatosWallet = Ws.GetWalletSelect(Txt_CodWallet.Text)
        If DatosWallet.Tables(0).Rows.Count > 0 Then

            DatosWallet.Tables(0).Rows(0).Item("CodWallet") = Txt_CodWallet.Text
            DatosWallet.Tables(0).Rows(0).Item("GrpWallet") = Txt_GrpWallet.Text
            DatosWallet.Tables(0).Rows(0).Item("Moneda") = Cbo_Moneda.SelectedValue
            DatosWallet.Tables(0).Rows(0).Item("Saldo") = CDec(Txt_Saldo.Text)
            DatosWallet.Tables(0).Rows(0).Item("SaldoUsd") = CDec(Txt_SaldoUsd.Text)
            DatosWallet.Tables(0).Rows(0).Item("CodCliente") = Txt_Cliente.Text
            ' Keeps the original creation date of an existing wallet and fills one in only when it
            ' is null.
            If IsDBNull(DatosWallet.Tables(0).Rows(0).Item("FechaCreacion")) Then DatosWallet.Tables(0).Rows(0).Item("FechaCreacion") = Date.Today
            DatosWallet.Tables(0).Rows(0).Item("FechaActivacion") = Dt_FechaDesde.Value
            DatosWallet.Tables(0).Rows(0).Item("FechaVencimiento") = Dt_FechaHasta.Value
            DatosWallet.Tables(0).Rows(0).Item("Bloqueado") = Chk_Bloqueado.Checked

        Else
            ' `NewRow` takes its columns from the table returned above. A lookup with no rows
            ' therefore still has to return the table's schema for this branch to work.
            Dim Wallet As DataRow = DatosWallet.Tables(0).NewRow
            Wallet("CodWallet") = Txt_CodWallet.Text
            Wallet("GrpWallet") = Txt_GrpWallet.Text
            Wallet("Moneda") = Cbo_Moneda.SelectedValue
            Wallet("Saldo") = CDec(Txt_Saldo.Text)
            Wallet("SaldoUsd") = CDec(Txt_SaldoUsd.Text)
            Wallet("CodCliente") = Txt_Cliente.Text
            Wallet("FechaCreacion") = Date.Today
            Wallet("FechaActivacion") = Dt_FechaDesde.Value
            Wallet("FechaVencimiento") = Dt_FechaHasta.Value
            Wallet("Bloqueado") = Chk_Bloqueado.Checked
            DatosWallet.Tables(0).Rows.Add(Wallet)
        End If

        ' The service answers "0" on success; any other text is shown as the warning itself.
        Dim Resultado As String = Ws.CreateUpdateWallet(DatosWallet, Globales.Usuario)
        If Resultado = "0" Then
            MensajeLocal("Wallet generada satisfactoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Btn_BuscarCliente_Click(sender As Object, e As EventArgs) Handles Btn_BuscarCliente.Click
        Dim Form1 As New Frm_Busqueda
        With Form1
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "CLIENTE_WALLET"
            .Text = "Buscar cliente"
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' When no client matches, the fields stay unchanged and no message is shown.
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

    Private Sub Btn_GrpWallet_Click(sender As Object, e As EventArgs) Handles Btn_GrpWallet.Click
        Dim Form1 As New Frm_Busqueda
        With Form1
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "GRUPO_WALLET"
            .Text = "Buscar Grupo de Wallets"
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Both balance boxes share the same key filtering: `SoloNum` on `KeyDown` and
    ''' `DecimalPointComa` on `KeyPress`.
    ''' </summary>
    Private Sub Txt_Saldo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Saldo.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_SaldoActual_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_SaldoUsd.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_Saldo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Saldo.KeyPress, Txt_SaldoUsd.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Converts bolivars to dollars only while this box has focus, so the text written into the
    ''' other box does not echo back and loop. Example: 3600 at a `TasaUsd` of 36 gives 100.00. Any
    ''' exception is swallowed, and the dollar box keeps its old value.
    ''' </summary>
    Private Sub Txt_Saldo_TextChanged(sender As Object, e As EventArgs) Handles Txt_Saldo.TextChanged
        Try
            If sender.ContainsFocus Then

                If IsNumeric(sender.Text) Then
                    Txt_SaldoUsd.Text = FormatNumber(CDec(sender.Text) / ConfigPOS.TasaCambio.TasaUsd, 2)
                Else
                    Txt_SaldoUsd.Text = FormatNumber(0, 2)
                End If

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Inverse of the bolivar conversion, also guarded by focus: 100 at a rate of 36 gives 3600.00
    ''' in the bolivar box.
    ''' </summary>
    Private Sub Txt_SaldoUsd_TextChanged(sender As Object, e As EventArgs) Handles Txt_SaldoUsd.TextChanged
        Try
            If sender.ContainsFocus Then

                If IsNumeric(sender.Text) Then
                    Txt_Saldo.Text = FormatNumber(CDec(sender.Text) * ConfigPOS.TasaCambio.TasaUsd, 2)
                Else
                    Txt_Saldo.Text = FormatNumber(0, 2)
                End If


            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' A blank box becomes 0.00, so the `CDec` calls in `Btn_Guardar_Click` receive a number.
    ''' </summary>
    Private Sub Txt_Saldo_Leave(sender As Object, e As EventArgs) Handles Txt_Saldo.Leave
        If Trim(sender.Text).Length = 0 Then
            sender.Text = FormatNumber(0, 2)
        End If
    End Sub

    Private Sub Txt_SaldoUsd_Leave(sender As Object, e As EventArgs) Handles Txt_SaldoUsd.Leave
        If Trim(sender.Text).Length = 0 Then
            sender.Text = FormatNumber(0, 2)
        End If
    End Sub

    ''' <summary>
    ''' Generates serials until the service reports one that is not in use. Each attempt costs one
    ''' service call, and there is no retry limit.
    ''' </summary>
    Private Sub Btn_GeneraSerial_Click(sender As Object, e As EventArgs) Handles Btn_GeneraSerial.Click
        Dim SerialWallet As String = ""
        Do
            SerialWallet = CodeBars.GenerarSerialWallet()
        Loop While Ws.GetWalletVerifyExists(SerialWallet)
        Txt_CodWallet.Text = SerialWallet
    End Sub

    Private Sub Btn_CargaMasiva_Click(sender As Object, e As EventArgs) Handles Btn_CargaMasiva.Click
        Dim FrmCarga As New Frm_CargaMasivaWallet
        FrmCarga.StartPosition = FormStartPosition.CenterScreen
        FrmCarga.ShowDialog()
    End Sub

    ''' <summary>
    ''' USD leaves only the dollar box editable and Bs only the bolivar box. The other box is then
    ''' filled by the `TextChanged` conversion. No selection, or any other value, disables both.
    ''' </summary>
    Private Sub Cbo_Moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Moneda.SelectedIndexChanged
        Try
            If Not IsNothing(Cbo_Moneda.SelectedValue) Then
                If Cbo_Moneda.SelectedValue = "USD" Then
                    Txt_Saldo.Enabled = False
                    Txt_SaldoUsd.Enabled = True
                ElseIf Cbo_Moneda.SelectedValue = "Bs" Then
                    Txt_Saldo.Enabled = True
                    Txt_SaldoUsd.Enabled = False
                Else
                    Txt_Saldo.Enabled = False
                    Txt_SaldoUsd.Enabled = False
                End If
            Else
                Txt_Saldo.Enabled = False
                Txt_SaldoUsd.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the default instance. The wallet code is passed only when the form is first created; an
    ''' already open window is just brought forward and keeps the code it had.
    ''' </summary>
    Private Sub Btn_HistoricoTransacciones_Click(sender As Object, e As EventArgs) Handles Btn_HistoricoTransacciones.Click
        If Not Frm_HistoricoTransaccionesWallets.Created Then
            Frm_HistoricoTransaccionesWallets.Txt_CodWallet.Text = Txt_CodWallet.Text
            Frm_HistoricoTransaccionesWallets.StartPosition = FormStartPosition.CenterScreen
            Frm_HistoricoTransaccionesWallets.Show()
        Else
            Frm_HistoricoTransaccionesWallets.BringToFront()
        End If
    End Sub

End Class
