''' <summary>
''' Maintains one operative cash box record, made up of a code, a description, an account, a
''' counter-account, two labels and a checkbox, through the `Ws` service. Leaving the code box runs
''' `BuscarCajaOperativa`. If the service returns a row, that lookup fills the fields and locks the
''' code, so the next save updates that record. Pressing Enter moves focus from code to description
''' to account to counter-account, and then to save. Saving validates the fields, calls
''' `CreateUpdateCajaOperativa`, and treats the result "0" as success: it writes an audit entry and
''' clears the form. `MensajeLocal` shows feedback in a coloured panel, and `Timer1` hides that
''' panel again.
''' </summary>
Public Class Frm_CajaOperativa
    ''' <summary>
    ''' Holds the string returned by the save call; only "0" counts as success.
    ''' </summary>
    Dim Resultado As String
    ''' <summary>
    ''' Replaced on every lookup; only the first row of the first table is ever read.
    ''' </summary>
    Dim DatosBusqueda As New DataSet
    Dim Correlativo As String
    Private Sub Correlativos()
    End Sub
    ''' <summary>
    ''' Shared GotFocus handler for the four text boxes. It passes 1 to `FocoTexto`, while
    ''' `DejarFoco` passes 2 for the matching LostFocus event.
    ''' </summary>
    Private Sub ObtenerFoco(sender As Object, e As System.EventArgs) Handles Txt_idcajaoperativa.GotFocus, Txt_descripcion.GotFocus, txt_cuenta.GotFocus, txt_contra.GotFocus
        FocoTexto(sender, 1)
    End Sub

    Private Sub Txt_destino_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_idcajaoperativa.KeyPress
        ' Setting `e.Handled` stops the Enter character from reaching the text box before focus
        ' moves on to the next field.
        If e.KeyChar = ChrW(Keys.Enter) Then 'Pregunta si el e.KeyChar fue ENTER
            e.Handled = True
            Txt_descripcion.Focus()
        End If
    End Sub

    Private Sub Txt_descripcion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_descripcion.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then 'Pregunta si el e.KeyChar fue ENTER
            e.Handled = True
            Me.txt_cuenta.Focus()
        End If
    End Sub
    Private Sub Txt_idcajaoperativa_Leave(sender As Object, e As System.EventArgs) Handles Txt_idcajaoperativa.Leave
        ' The lookup runs only when a code was typed; an empty code leaves every other field as it
        ' is.
        If Txt_idcajaoperativa.TextLength > 0 Then
            BuscarCajaOperativa(Txt_idcajaoperativa.Text)
        End If
    End Sub
    Private Sub txt_cuenta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_cuenta.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then 'Pregunta si el e.KeyChar fue ENTER
            e.Handled = True
            Me.txt_contra.Focus()
        End If
    End Sub
    Private Sub txt_contra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_contra.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then 'Pregunta si el e.KeyChar fue ENTER
            e.Handled = True
            ' Enter in the last field goes through `PerformClick`, so it passes through the same
            ' validation as clicking Save.
            Me.Btn_Guardar.PerformClick()
        End If
    End Sub
    Private Sub DejarFoco(sender As Object, e As System.EventArgs) Handles Txt_idcajaoperativa.LostFocus, Txt_descripcion.LostFocus, txt_cuenta.LostFocus, txt_contra.LostFocus
        FocoTexto(sender, 2)
    End Sub

    ''' <summary>
    ''' Returns the form to its new-record state: the code becomes editable and Delete is disabled.
    ''' `Label3` and `Label4` are also sent by the save call, so clearing them means the next save
    ''' passes empty strings for them.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_idcajaoperativa.Text = ""
        Txt_idcajaoperativa.ReadOnly = False
        Txt_descripcion.Text = ""
        txt_contra.Text = ""
        txt_cuenta.Text = ""
        Btn_Eliminar.Enabled = False
        Label3.Text = ""
        Label4.Text = ""
        chk_TipoCaja.Checked = False
    End Sub

    Private Sub Frm_CajaOperativa_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub Frm_Destino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts: F1 saves, F2 opens the cash box search, F3 clears the form and Escape closes
        ' it.
        Select Case e.KeyCode
            Case Keys.F1
                Me.Btn_Guardar.PerformClick()
            Case Keys.F2
                Me.Btn_Busqueda.PerformClick()
            Case Keys.F3
                Me.Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        ' Only the code and the description are required, and they are checked in that order. The
        ' first empty one gets a warning and focus, and the service is not called. The account
        ' fields may be sent empty.
        If Txt_idcajaoperativa.TextLength = 0 Then
            MensajeLocal("Debe ingresar el código del tipo de caja", Globales.TipoMensaje.Advertencia)
            Me.Txt_idcajaoperativa.Focus()
            Exit Sub
        End If
        If Txt_descripcion.TextLength = 0 Then
            MensajeLocal("Debe ingresar la descripción", Globales.TipoMensaje.Advertencia)
            Me.Txt_descripcion.Focus()
            Exit Sub
        End If
        ' Sends the values of both date pickers, the current `Usuario`, and the checkbox state
        ' along with the text fields.
        Resultado = Ws.CreateUpdateCajaOperativa(Txt_idcajaoperativa.Text, Txt_descripcion.Text, Dt_creacion.Value, Dt_modificacion.Value, Usuario, Me.txt_cuenta.Text, Me.txt_contra.Text, Me.Label3.Text, Me.Label4.Text, Me.chk_TipoCaja.Checked)
        ' On success, the audit entry and the message come before `LimpiarControles`, so the audit
        ' text still contains the code that was just saved.
        If Resultado = "0" Then
            CreateAuditoria(Usuario, Me.Text, "Guardo/Actualizo Tipo de Caja Operativa: " + Txt_idcajaoperativa.Text, DateTime.Now, "Agregar/Actualizar", Usuario)
            MensajeLocal("Registro guardado satisfatoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub Btn_Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
    End Sub

    ''' <summary>
    ''' Public so it can be called from outside the form. Columns are read by position: 0 code, 1
    ''' description, 2 account, 3 counter-account, 4 and 5 into the labels, 6 into the checkbox.
    ''' Each DBNull becomes "" or False. The method assumes the result always contains at least one
    ''' table.
    ''' </summary>
    Public Sub BuscarCajaOperativa(ByVal Caja As String)
        DatosBusqueda = Ws.GetCajaOperativaSelect(Caja)
        If DatosBusqueda.Tables(0).Rows.Count > 0 Then
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(0)) Then
                Txt_idcajaoperativa.Text = ""
            Else
                Txt_idcajaoperativa.Text = DatosBusqueda.Tables(0).Rows(0).Item(0)
            End If
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(1)) Then
                Txt_descripcion.Text = ""
            Else
                Txt_descripcion.Text = DatosBusqueda.Tables(0).Rows(0).Item(1)
            End If
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(2)) Then
                Me.txt_cuenta.Text = ""
            Else
                Me.txt_cuenta.Text = DatosBusqueda.Tables(0).Rows(0).Item(2)
            End If
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(3)) Then
                Me.txt_contra.Text = ""
            Else
                Me.txt_contra.Text = DatosBusqueda.Tables(0).Rows(0).Item(3)
            End If

            ' The checkbox is set here from the column named `TipoCaja` and set again below from
            ' column 6, so the value of column 6 is the one that remains.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("TipoCaja")) Then
                Me.chk_TipoCaja.Checked = False
            Else
                Me.chk_TipoCaja.Checked = DatosBusqueda.Tables(0).Rows(0).Item("TipoCaja")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(4)) Then
                Me.Label3.Text = ""
            Else
                Me.Label3.Text = DatosBusqueda.Tables(0).Rows(0).Item(4)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(5)) Then
                Me.Label4.Text = ""
            Else
                Me.Label4.Text = DatosBusqueda.Tables(0).Rows(0).Item(5)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(6)) Then
                Me.chk_TipoCaja.Checked = False
            Else
                Me.chk_TipoCaja.Checked = DatosBusqueda.Tables(0).Rows(0).Item(6)
            End If
            ' A match locks the code so an edit can't change the key of the existing record, and
            ' it enables Delete. Without a match, the typed code and the other fields stay as they
            ' are, ready for a new record.
            Txt_idcajaoperativa.ReadOnly = True
            Txt_descripcion.Focus()
            Btn_Eliminar.Enabled = True
        Else
            Txt_descripcion.Focus()
        End If
    End Sub

    Private Sub Btn_Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Busqueda.Click
        ' The search form is opened with `Show`, which does not wait, so this method returns at
        ' once. The `Caso` value tells `Frm_Busqueda` which search to run.
        Dim Formulario As New Frm_Busqueda
        With Formulario
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "CAJAOPERATIVA"
            .Text = "Buscar Caja Operativa"
            .Lbl_Buscar.Text = "Código/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    Private Sub Frm_CajaOperativa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Formulario As New Frm_Busqueda
        With Formulario
            .StartPosition = FormStartPosition.CenterScreen
            ' The same search form as the cash box search, but with a `Caso` value for the account
            ' field.
            .Caso = "BUSCARCUENTASAP"
            .Text = "Buscar cuentas SAP"
            .Lbl_Buscar.Text = "Id. cuenta/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Formulario As New Frm_Busqueda
        With Formulario
            .StartPosition = FormStartPosition.CenterScreen
            ' A separate `Caso` value, so the search can tell the counter-account field apart from
            ' the account field.
            .Caso = "BUSCARCUENTASAPCONTRAPARTIDA"
            .Text = "Buscar cuentas SAP"
            .Lbl_Buscar.Text = "Id. cuenta/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer makes it fire only once per message; `MensajeLocal` starts it again
        ' for the next message.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show red for 10 seconds and successes show green for 5 seconds; any other `Tipo`
    ''' value changes nothing. The parameter `Mensaje` hides the panel of the same name, so the
    ''' panel must be reached through `Me.Mensaje`.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia '--- ERROR ---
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

    Private Sub Txt_idcajaoperativa_TextChanged(sender As Object, e As EventArgs) Handles Txt_idcajaoperativa.TextChanged

    End Sub
End Class
