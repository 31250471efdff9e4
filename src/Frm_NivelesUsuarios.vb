''' <summary>
''' Lets the operator create, update and delete user levels, each an identifier paired with a
''' hierarchy number from 1 to 998 and an authorization flag, with all reads and writes going
''' through the web service in Globales.Ws. BuscarUsuario loads a record, sets UsuarioExistente and
''' locks the identifier box, which puts the form in edit mode. Save skips its duplicate check while
''' that flag is set. LimpiarControles, reached after a successful save or delete or from Cancel,
''' returns the form to new-entry mode. Outcomes appear in a coloured banner that Timer1 hides after
''' a delay.
''' </summary>
Public Class Frm_NivelesUsuarios

#Region "Variables"
    Dim Resultado As String
    Dim Registros As New DataSet
    Dim Datos As New DataSet
    Dim DatosBusqueda As New DataSet
    Dim DatosUsuario As New DataSet
    Dim datosconceptos As New DataSet

    ''' <summary>
    ''' True only while a loaded record is on screen: BuscarUsuario sets it on a hit, while Load,
    ''' LimpiarControles and a search miss clear it. Btn_Guardar_Click reads it to decide whether to
    ''' reject an identifier that already exists.
    ''' </summary>
    Public UsuarioExistente As Boolean

    Dim statusVisibleNegado As Boolean = False
    'Para forzar la limpieza de los controles al momento de salir del formulario
    Dim statusLimpiarControles As Boolean = False
    '____________________________________________________________________________

    Dim Jerarquia As Integer
    Dim JerarquiaOriginal As Integer
    Dim Nivel As String
    Dim LongitudClave As Integer = 0
#End Region

#Region "Eventos Iniciales Formulario"

    ''' <summary>
    ''' Shortcuts call PerformClick, so F2, F3 and F4 run exactly the same validation as clicking
    ''' Save, Search or Cancel.
    ''' </summary>
    Private Sub Frm_NivelesUsuarios_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Busqueda.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Close()
        End Select
    End Sub
    Private Sub ObtenerFoco(sender As Object, e As System.EventArgs) _
    Handles Txt_idusuario.GotFocus
        Dim c As TextBox = CType(sender, TextBox)
    End Sub

    Private Sub DejarFoco(sender As Object, e As System.EventArgs) _
    Handles Txt_idusuario.LostFocus
        Dim c As TextBox = CType(sender, TextBox)
    End Sub

    ''' <summary>
    ''' Marking Enter as handled stops the character from reaching the box, and the Tab sent in its
    ''' place moves focus to the next control in tab order.
    ''' </summary>
    Private Sub CamposEnter(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_idusuario.KeyPress
        If (e.KeyChar = ChrW(Keys.Enter)) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(vbTab)
        End If
    End Sub

    ''' <summary>
    ''' The reserved-level list is fetched once here and kept in datosconceptos, which
    ''' Btn_Eliminar_Click scans before allowing a delete.
    ''' </summary>
    Private Sub Frm_NivelesUsuarios_Load(sender As Object, e As EventArgs) Handles Me.Load
        statusLimpiarControles = False
        llenarcombo()
        UsuarioExistente = False
        ''Cargo los Niveles de los usuarios
        datosconceptos = Globales.Ws.GetSystem_userlevels
    End Sub
    ''' <summary>
    ''' Item i sits at index i - 1, so the numbers 1 through 998 fill indexes 0 through 997.
    ''' BuscarUsuario relies on this mapping when it turns a stored hierarchy into a selection.
    ''' </summary>
    Private Sub llenarcombo()
        Dim i As Integer = 1
        While i <= 998
            Cbo_nivel.Items.Add(i)
            i = i + 1
        End While
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click

        If Txt_idusuario.TextLength = 0 Then
            MensajeLocal("Debe ingresar el usuario", Globales.TipoMensaje.Advertencia)
            Txt_idusuario.Focus()
            Exit Sub
        End If

        ' Checking the text length also catches an empty selection, and opening the dropdown shows
        ' the user where to choose.
        If Cbo_nivel.Text.Length = 0 Then
            MensajeLocal("Debe seleccionar una jerarquia", Globales.TipoMensaje.Advertencia)
            Cbo_nivel.Focus()
            Cbo_nivel.DroppedDown = True
            Exit Sub
        End If
        ' A new identifier is rejected if the service already returns a row for it. A record
        ' loaded by BuscarUsuario skips this check, so saving it becomes an update.
        If UsuarioExistente = False Then
            Dim DatosNivelUsuario As New DataSet
            DatosNivelUsuario = Globales.Ws.GetNivelUsuariosSelect(Txt_idusuario.Text)
            If DatosNivelUsuario.Tables.Count > 0 Then
                If DatosNivelUsuario.Tables(0).Rows.Count > 0 Then
                    MessageBox.Show("Este nivel de usuario ya se encuentra creado", "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Txt_idusuario.Focus()
                    Txt_idusuario.SelectAll()
                    Exit Sub
                End If
            End If
        End If

        'Guardando la informacion
        Resultado = Globales.Ws.CreateUpdateNivelUsuarios(Txt_idusuario.Text, CInt(Cbo_nivel.Text), Chk_AutorizaTransFront.CheckState)

        ' The service reports success as the string "0". Any other value leaves the fields as they
        ' are, so the user can retry.
        If Resultado = "0" Then
            'Aqui va el llamado a la clase de auditoria
            Call CreateAuditoria(Usuario, Me.Text, "Guardó/Actualizó Nivel de Usuario: " & Txt_idusuario.Text, Date.Now, "Agregar/Actualizar", Usuario)
            MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)

            ' On success the audit entry is written before the form is cleared, so the identifier
            ' in the audit text is still the saved one.
            statusLimpiarControles = True
            Call LimpiarControles()
        Else
            MensajeLocal(Globales.msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If

    End Sub

    ''' <summary>
    ''' Resets every field and unlocks the identifier, which returns the form to new-entry mode.
    ''' Delete stays disabled until BuscarUsuario loads a record.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_idusuario.Text = ""
        Cbo_nivel.SelectedIndex = -1
        Chk_AutorizaTransFront.Checked = False
        Txt_idusuario.ReadOnly = False
        Btn_Eliminar.Enabled = False
        UsuarioExistente = False
        Txt_idusuario.Focus()
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Call LimpiarControles()
    End Sub

    ''' <summary>
    ''' Runs its checks in a fixed order: the current user's own level, then the reserved levels,
    ''' then levels still assigned to users, and only then the confirmation. The first check that
    ''' fails ends the method without deleting anything.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        ''ValidandoIdniveles del Sistema NO se pueden eliminar
        Dim i As Integer
        Dim DatoNivelUser As String
        ''''VALIDACION EL USUARIO ESTA CONECTADO
        If (Txt_idusuario.Text.ToUpper = Nivel_Usuario.ToUpper) Then
            MessageBox.Show("No se puede eliminar el Nivel de usuario, el usuario se encuentra conectado", "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Compares case-insensitively through ToUpper against the first column of each reserved
        ' row. For example, "admin" typed in the box matches a reserved "ADMIN".
        For i = 0 To datosconceptos.Tables(0).Rows.Count - 1
            DatoNivelUser = datosconceptos.Tables(0).Rows(i).Item(0)
            If (Txt_idusuario.Text.ToUpper = DatoNivelUser.ToUpper) Then
                MessageBox.Show("No se puede eliminar el nivel de usuario, Nivel de Usuario reservada por el sistema", "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_idusuario.Focus()
                Exit Sub
            End If
        Next
        ''ValidandoIdniveles del usuario asignado
        If Globales.Ws.GetNivelUsuariosAsignado(Txt_idusuario.Text) = True Then
            MessageBox.Show("No se puede eliminar el Nivel de usuario, El nivel de usuario se encuentra asignado uno o mas usuarios", "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Button2 makes No the default, so pressing Enter cancels the delete.
        Dim Result As DialogResult = MessageBox.Show("Esta acción borrará el nivel de usuario. ¿Desea continuar?", Globales.msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If Result <> DialogResult.Yes Then
            Exit Sub
        Else
            Resultado = Globales.Ws.DeleteNivelUsuarios(Txt_idusuario.Text)

            If Resultado = "0" Then
                MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)
                statusLimpiarControles = True
                Call LimpiarControles()
            Else
                MensajeLocal(Globales.msg_app_delete_error, Globales.TipoMensaje.Advertencia)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Public so it can be called from outside this form. It reads column 0 as the identifier, the
    ''' "hierarchy" column as the level and column 2 as the authorization flag.
    ''' </summary>
    Public Sub BuscarUsuario(Id_Usuario As String)
        DatosBusqueda = Globales.Ws.GetNivelUsuariosSelect(Id_Usuario)

        If DatosBusqueda.Tables.Count > 0 AndAlso DatosBusqueda.Tables(0).Rows.Count > 0 Then

            UsuarioExistente = True

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(0)) Then
                Txt_idusuario.Text = ""
            Else
                Txt_idusuario.Text = DatosBusqueda.Tables(0).Rows(0).Item(0)
            End If
            ' The hierarchy value is converted to a combo index by subtracting one, matching
            ' llenarcombo. For example, hierarchy 5 selects index 4, which displays 5.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("hierarchy")) Then
                Cbo_nivel.SelectedIndex = -1
            Else
                'preguntar por el valor de la jeraquia
                Cbo_nivel.SelectedIndex = DatosBusqueda.Tables(0).Rows(0).Item("hierarchy") - 1
                Cbo_nivel.Enabled = True
            End If


            ' A null flag is shown as unchecked rather than raising a conversion error.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(2)) Then
                ''tomando en cuenta que si es null le pongo cero

                Chk_AutorizaTransFront.Checked = False
            Else
                Chk_AutorizaTransFront.Checked = DatosBusqueda.Tables(0).Rows(0).Item(2)
            End If

            ' Locking the identifier keeps the key unchanged, so the next save updates this same
            ' record.
            Txt_idusuario.ReadOnly = True
            Btn_Eliminar.Enabled = True
        Else
            ' On a miss the fields keep whatever they held; only the edit-mode flag is cleared.
            UsuarioExistente = False
        End If

    End Sub


    Private Sub Txt_idusuario_Leave(sender As Object, e As EventArgs) Handles Txt_idusuario.Leave
    End Sub
    ''' <summary>
    ''' Show is non-modal, so this method returns immediately. The Caso value "NIVEL_USUARIO" tells
    ''' the search form what to list.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "NIVEL_USUARIO"
        Busqueda.Text = "Buscar Niveles de Usuario"
        Busqueda.Lbl_Buscar.Text = "Id. Niveles de usuario"
        Busqueda.Show()
        Busqueda.Txt_Filtro.Focus()
    End Sub
#End Region

#Region "Nivel de usuario"

    Private Sub Cbo_nivel_GotFocus(sender As Object, e As EventArgs)
    End Sub
    Private Sub Cbo_nivel_LostFocus(sender As Object, e As EventArgs)
    End Sub

#End Region

#Region "Mensajes"

    ''' <summary>
    ''' One tick hides the banner and stops the timer, so each message disappears once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Warnings show red for 10 seconds and successes show green for 5 seconds. A Tipo matching
    ''' neither case changes nothing on screen.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Int32)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub
#End Region

    Private Sub Cbo_nivel_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub
End Class
