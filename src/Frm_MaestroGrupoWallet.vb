''' <summary>
''' Maintains one wallet group record through the Globales.Ws service: it looks a group up by code,
''' creates or updates it, deletes it, and opens the recharge, debit and history forms for it. On
''' load the currency list is filled and the form is cleared into a new-record state. Typing a code
''' and pressing Enter, or leaving the code box with text in it, calls BuscarGrupoWallet. A match
''' fills the fields, locks the code and currency, and enables delete, recharge, debit and history.
''' Saving and deleting both put the service's reply in Resultado, where "0" means success and leads
''' to LimpiarControles, which restores the new-record state.
''' </summary>
Public Class Frm_MaestroGrupoWallet
    ''' <summary>
    ''' Status text from the last save or delete call; both handlers treat "0" as success and any
    ''' other value as failure.
    ''' </summary>
    Dim Resultado As String
    ''' <summary>
    ''' Result of the last code lookup; only the first row of its first table is read.
    ''' </summary>
    Dim DatosBusqueda As New DataSet

    ''' <summary>
    ''' Shortcuts: F2 saves, F3 searches, F4 clears and Esc closes; keys typed inside child controls
    ''' reach this handler only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub Frm_MaestroGrupoWallet_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case (e.KeyCode)
            Case Keys.F2
                Me.Btn_Guardar.PerformClick()
            Case Keys.F3
                Me.Btn_Buscar.PerformClick()
            Case Keys.F4
                Me.Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
            Case Else
        End Select
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Any Tipo other than Advertencia or Exito matches no case, so no banner is shown; both
        ' shown cases start Timer1, which hides the banner after 5000 ms.
        Select Case (Tipo)
            Case Globales.TipoMensaje.Advertencia          ' Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito          'Correcto
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping here makes the timer fire once per message rather than every five seconds.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Frm_MaestroGrupoWallet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Txt_Codigo.Enabled = True
        Me.Txt_Descripcion.Enabled = True
        ' The currency list is filled before LimpiarControles runs, so the form opens with the
        ' list loaded and nothing selected.
        LlenarComboMoneda()
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Value and display hold the same text, so the SelectedValue sent to the service and matched
    ''' on lookup is exactly "USD" or "Bs".
    ''' </summary>
    Private Sub LlenarComboMoneda()
        Dim Control_Datos As New DataTable
        Control_Datos.TableName = "Monedas"
        Control_Datos.Columns.Add("Value", GetType(String))
        Control_Datos.Columns.Add("Display", GetType(String))
        Control_Datos.Rows.Add("USD", "USD")
        Control_Datos.Rows.Add("Bs", "Bs")

        '        Asigno los datos
        Me.Cbo_Moneda.DataSource = Control_Datos
        Me.Cbo_Moneda.DisplayMember = Trim(Control_Datos.Columns.Item("Display").ColumnName)
        Me.Cbo_Moneda.ValueMember = Trim(Control_Datos.Columns.Item("Value").ColumnName)
        ' Leaves no currency selected, so Btn_Guardar refuses to save until the user picks one.
        Me.Cbo_Moneda.SelectedIndex = -1
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        ' Opens the shared search dialog modally; Caso tells Frm_Busqueda which search to run, and
        ' this handler reads nothing back after the dialog closes.
        Dim Buscar As New Frm_Busqueda
        Buscar.StartPosition = FormStartPosition.CenterScreen
        Buscar.Caso = "BUSQUEDA_MAESTRO_GRUPO_WALLET"
        Buscar.Text = "Tipo Contribuyente"
        Buscar.Lbl_Buscar.Text = "Código/Descripción"
        Buscar.Txt_Filtro.Focus()
        Buscar.ShowDialog()
    End Sub

    Public Sub BuscarGrupoWallet(ByVal codigo As String)
        DatosBusqueda = Globales.Ws.GetGrupoWalletByCodigo(codigo)

        ' With no matching row the fields keep their current values and only focus moves, so the
        ' typed code can be saved as a new group.
        If DatosBusqueda.Tables(0).Rows.Count > 0 Then
            ' Each DBNull column has its own fallback: empty text for code and name, no selection
            ' for currency, 0 for the balance.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("GrpWallet")) Then
                Me.Txt_Codigo.Text = ""
            Else
                Me.Txt_Codigo.Text = DatosBusqueda.Tables(0).Rows(0).Item("GrpWallet")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Nombre")) Then
                Me.Txt_Descripcion.Text = ""
            Else
                Me.Txt_Descripcion.Text = DatosBusqueda.Tables(0).Rows(0).Item("Nombre")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Moneda")) Then
                Me.Cbo_Moneda.SelectedIndex = -1
            Else
                Me.Cbo_Moneda.SelectedValue = DatosBusqueda.Tables(0).Rows(0).Item("Moneda")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Saldo")) Then
                Me.Txt_Saldo.Text = FormatNumber(0, 2)
            Else
                ' Shown with two decimals; for example a balance of 1234.5 appears as 1,234.50
                ' under a US-style locale.
                Me.Txt_Saldo.Text = FormatNumber(DatosBusqueda.Tables(0).Rows(0).Item("Saldo"), 2)
            End If

            ' The code and currency are locked once a record is found, so the next save goes to
            ' the same group; delete and the money buttons are enabled only in this state.
            Me.Cbo_Moneda.Enabled = False
            Me.Btn_Eliminar.Enabled = True
            Me.Txt_Descripcion.Enabled = True
            Me.Txt_Codigo.Enabled = False
            Me.Btn_Recarga.Enabled = True
            Me.Btn_NotaDeDebito.Enabled = True
            Me.Btn_HistoricoTransacciones.Enabled = True

            Txt_Descripcion.Focus()
        Else
            Txt_Descripcion.Focus()
        End If
    End Sub

    Private Sub Txt_Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Codigo.KeyDown
        ' Enter searches even when the box is blank, unlike the Leave handler below, which skips
        ' blank or whitespace-only codes.
        If e.KeyCode = Keys.Enter Then
            BuscarGrupoWallet(Txt_Codigo.Text)
        End If
    End Sub

    Private Sub Txt_Codigo_Leave(sender As Object, e As EventArgs) Handles Txt_Codigo.Leave
        If Trim(Txt_Codigo.Text).Length > 0 Then
            BuscarGrupoWallet(Txt_Codigo.Text)
        End If
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        '        ' Validador de Campos
        If Len(Trim(Txt_Codigo.Text)) = 0 Then
            MensajeLocal("Debe de ingresar un código", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()
            Exit Sub
        End If

        If Len(Trim(Txt_Descripcion.Text)) = 0 Then
            MensajeLocal("Debe de ingresar una descripcion", Globales.TipoMensaje.Advertencia)
            Txt_Descripcion.Focus()
            Exit Sub
        End If

        If Cbo_Moneda.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
            Txt_Descripcion.Focus()
            Exit Sub
        End If

        ' One service call both creates and updates. The balance is read back from the formatted
        ' text with CDec under the current culture, so "0.00" becomes 0.
        Resultado = Globales.Ws.CreateUpdateGrupoWallet(Txt_Codigo.Text, Txt_Descripcion.Text, Me.Cbo_Moneda.SelectedValue, CDec(Me.Txt_Saldo.Text), Usuario)
        '        ' Analizo el resultado
        If Resultado = "0" Then
            MensajeLocal("Registro agregado satisfactoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        ' The assignment check runs before the confirmation prompt, so the user is never asked
        ' about a group that cannot be deleted.
        If Globales.Ws.GetGrupoWalletAsignado(Txt_Codigo.Text) = True Then
            MsgBox("No es posible eliminar el Grupo de Wallet, el mismo se encuentra asignado", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim Borrar As System.Windows.Forms.DialogResult
        ' Button2 ("No") is the default button, so pressing Enter on the prompt cancels the
        ' delete.
        Borrar = MessageBox.Show("Esta acción borrara el Grupo de Wallet seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Borrar <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        Resultado = Ws.DeleteGrupoWallet(Txt_Codigo.Text)
        If Resultado = "0" Then
            ' An audit entry is written only when the service reports the delete succeeded.
            CreateAuditoria(Usuario, Me.Text, "Elimino el Grupo de Wallet: " & Txt_Codigo.Text, Date.Now, "Eliminar/Anular", Usuario)
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Undoes the locks set by BuscarGrupoWallet and resets the balance to 0.00; the currency combo
    ''' is re-enabled, but its current selection is left as it is.
    ''' </summary>
    Sub LimpiarControles()
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Txt_Saldo.Text = FormatNumber(0, 2)
        Me.Cbo_Moneda.Enabled = True
        Me.Btn_Eliminar.Enabled = False
        Me.Txt_Codigo.Enabled = True
        Me.Txt_Descripcion.Enabled = True
        Me.Btn_Guardar.Enabled = True
        Me.Btn_Recarga.Enabled = False
        Me.Btn_NotaDeDebito.Enabled = False
        Me.Btn_HistoricoTransacciones.Enabled = False
        Txt_Codigo.Focus()
    End Sub

    Private Sub Btn_Recarga_Click(sender As Object, e As EventArgs) Handles Btn_Recarga.Click
        ' The default form instance is reused: if it is already created it is brought forward,
        ' otherwise it is filled from this form's fields and shown modally.
        If Frm_RecargaGrupoWallet.Created = False Then
            Frm_RecargaGrupoWallet.Txt_Codigo.Text = Txt_Codigo.Text
            Frm_RecargaGrupoWallet.Lbl_NomGrpWallet.Text = Txt_Descripcion.Text
            Frm_RecargaGrupoWallet.Txt_SaldoActual.Text = Txt_Saldo.Text
            Frm_RecargaGrupoWallet.Txt_Moneda.Text = Cbo_Moneda.Text
            Frm_RecargaGrupoWallet.StartPosition = FormStartPosition.CenterScreen
            Frm_RecargaGrupoWallet.ShowDialog()
        Else
            Frm_RecargaGrupoWallet.BringToFront()
        End If
    End Sub

    Private Sub Btn_NotaDeDebito_Click(sender As Object, e As EventArgs) Handles Btn_NotaDeDebito.Click
        ' Works the same way as the recharge button, but opens the debit form.
        If Frm_DebitoGrupoWallet.Created = False Then
            Frm_DebitoGrupoWallet.Txt_Codigo.Text = Txt_Codigo.Text
            Frm_DebitoGrupoWallet.Lbl_NomGrpWallet.Text = Txt_Descripcion.Text
            Frm_DebitoGrupoWallet.Txt_SaldoActual.Text = Txt_Saldo.Text
            Frm_DebitoGrupoWallet.Txt_Moneda.Text = Cbo_Moneda.Text
            Frm_DebitoGrupoWallet.StartPosition = FormStartPosition.CenterScreen
            Frm_DebitoGrupoWallet.ShowDialog()
        Else
            Frm_DebitoGrupoWallet.BringToFront()
        End If
    End Sub

    Private Sub Btn_HistoricoTransacciones_Click(sender As Object, e As EventArgs) Handles Btn_HistoricoTransacciones.Click
        If Frm_HistoricoTransaccionesGrupoWallets.Created = False Then
            Frm_HistoricoTransaccionesGrupoWallets.Txt_GrpWallet.Text = Txt_Codigo.Text
            Frm_HistoricoTransaccionesGrupoWallets.Lbl_NomGrupoWallet.Text = Txt_Descripcion.Text
            Frm_HistoricoTransaccionesGrupoWallets.StartPosition = FormStartPosition.CenterScreen
            ' Show, not ShowDialog, so the history window is modeless and this form stays usable
            ' while it is open.
            Frm_HistoricoTransaccionesGrupoWallets.Show()
        Else
            Frm_HistoricoTransaccionesGrupoWallets.BringToFront()
        End If
    End Sub
End Class
