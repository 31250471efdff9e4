Option Explicit On

''' <summary>
''' Edit form for mobile-app users. It loads one user record into the text boxes, validates and
''' saves it through the Globales.Ws web service, deletes it, and keeps the user's app permission
''' rows in step with a save.
''' </summary>
Public Class Frm_UsuariosAppMovil

    ''' <summary>
    ''' Holds the status string of the last save or delete call. Only "0" is treated as success.
    ''' </summary>
    Dim Resultado As String
    ''' <summary>
    ''' Record of the user being edited. Load and LimpiarControles refill it by calling the service
    ''' with an empty code, and BuscarUsuario refills it with a real code. On save, row 0 is
    ''' overwritten if a row is present, otherwise a new row is appended.
    ''' </summary>
    Dim DatosUsuario As New DataSet
    ''' <summary>
    ''' Set True only by BuscarUsuario and reset by LimpiarControles. While False, saving asks the
    ''' server whether the id already exists and gives a new user the default permission set.
    ''' </summary>
    Public UsuarioExistente As Boolean
    ''' <summary>
    ''' Set just before the checkbox handler reverts the box itself, so the CheckedChanged event
    ''' that the reversal raises is swallowed once.
    ''' </summary>
    Dim statusVisibleNegado As Boolean = False

    ''' <summary>
    ''' Raised to True right before each LimpiarControles call, which sets it back to False.
    ''' </summary>
    Dim statusLimpiarControles As Boolean = False

    ''' <summary>
    ''' Permission rows for the user, matched by column position: column 0 holds the user id, column
    ''' 2 the key and column 1 the value copied on save. LimpiarControles resets the whole dataset.
    ''' </summary>
    Public RegistrosPermisosApp As New DataSet
    ''' <summary>
    ''' Result of GetUserLevelBoolAppMovil for the typed id. True blocks opening the permission form
    ''' for an unsaved user, because that id already has records.
    ''' </summary>
    Public ExistenteRegistros As Boolean
    ''' <summary>
    ''' False after Load and after each clear. When True, the save merges RegistrosPermisosApp into
    ''' the template rows instead of copying the template as is.
    ''' </summary>
    Public PermisosModificados As Boolean


    ''' <summary>
    ''' Function-key shortcuts press the form's buttons, so they go through the same validation as a
    ''' mouse click. They only reach this handler while a text box has focus if the form's
    ''' KeyPreview is on.
    ''' </summary>
    Private Sub Frm_UsuariosAppMovil_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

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

    Private Sub ObtenerFoco(sender As Object, e As EventArgs) Handles Txt_correo.GotFocus, Txt_idusuario.GotFocus, Txt_Password.GotFocus, Txt_nombre.GotFocus
        Dim texto As TextBox = CType(sender, TextBox)
    End Sub

    Private Sub DejarFoco(sender As Object, e As EventArgs) Handles Txt_correo.LostFocus, Txt_idusuario.LostFocus, Txt_Password.LostFocus, Txt_nombre.LostFocus
        Dim texto As TextBox = CType(sender, TextBox)
    End Sub

    Private Sub CamposEnter(sender As Object, e As KeyPressEventArgs) Handles Txt_correo.KeyPress, Txt_idusuario.KeyPress, Txt_Password.KeyPress, Txt_nombre.KeyPress
        ' Setting Handled stops the Enter character from being processed, and the sent Tab moves
        ' focus to the next control in tab order.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    Private Sub Frm_UsuariosAppMovil_Load(sender As Object, e As EventArgs) Handles Me.Load

        statusLimpiarControles = False
        PermisosModificados = False

        UsuarioExistente = False
        ' "-1" in the Tag is the marker for "no seller chosen", which the save check rejects.
        Txt_VenSap.Tag = "-1"
        DatosUsuario = Globales.Ws.GetUsuariosAppMovilByCodigo("")

        ' Exact, case-sensitive match. Any other level hides and disables the show-password
        ' checkbox.
        If Globales.Nivel_Usuario <> "ADMINISTRADOR" Then
            Chk_visiblePassword.Visible = False
            Chk_visiblePassword.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Validates in a fixed order. The first failing field gets a red banner and focus, and the
    ''' method exits before any server call. On success it saves the user, then the permissions,
    ''' then clears the form.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click

        If Txt_idusuario.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar el usuario", Globales.TipoMensaje.Advertencia)
            Txt_idusuario.Focus()
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(Txt_idusuario.Text.Trim) Then
            MensajeLocal("Debe ingresar el usuario", Globales.TipoMensaje.Advertencia)
            Txt_idusuario.Focus()
            Exit Sub
        End If

        ' Trimmed and upper-cased, so " klkpos " is also rejected. This id's permission rows serve
        ' as the template copied to every saved user below.
        If Trim(Txt_idusuario.Text.ToUpper) = "KLKPOS" Then
            MensajeLocal("Id Usuario reservada por el sistema", Globales.TipoMensaje.Advertencia)
            Txt_idusuario.Focus()
            Exit Sub
        End If

        If Txt_nombre.TextLength = 0 Then
            MensajeLocal("Debe ingresar el nombre", Globales.TipoMensaje.Advertencia)
            Txt_nombre.Focus()
            Exit Sub
        End If

        If Txt_Password.TextLength = 0 Then
            MensajeLocal("Debe ingresar la contraseña", Globales.TipoMensaje.Advertencia)
            Txt_Password.Focus()
            Exit Sub
        End If

        ' The seller comes from the Tag, not the visible text, so typing a name without choosing
        ' one from the search still fails here.
        If String.IsNullOrWhiteSpace(Txt_VenSap.Tag.ToString.Trim) OrElse Txt_VenSap.Tag.ToString.Trim = "-1" Then
            MensajeLocal("Debe seleccionar un vendedor", Globales.TipoMensaje.Advertencia)
            Txt_VenSap.Focus()
            Exit Sub
        End If

        ' Email is optional. It is checked only by constructing a MailAddress, which throws on a
        ' malformed address; the object itself is discarded.
        If Txt_correo.TextLength > 0 Then
            Try
                'Create the MailAddress.
                Dim m As New System.Net.Mail.MailAddress(Txt_correo.Text)
            Catch ex As Exception
                MensajeLocal("Formato de correo incorrecto", Globales.TipoMensaje.Advertencia)
                Txt_correo.Focus()
                Exit Sub
            End Try
        End If

        ' Only for an entry not loaded through BuscarUsuario. If the id already exists and the
        ' user declines to overwrite, the id is selected for retyping and nothing is saved.
        If UsuarioExistente = False Then
            Dim registro_user As New DataSet
            registro_user = Globales.Ws.GetUsuariosAppMovilByCodigo(Trim(Txt_idusuario.Text))

            If registro_user.Tables.Count > 0 Then
                If registro_user.Tables(0).Rows.Count > 0 Then
                    If MessageBox.Show("Este usuario ya se encuentra creado, ¿Desea sobrescribirlo?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.Yes Then
                        Txt_idusuario.Focus()
                        Txt_idusuario.SelectAll()
                        Exit Sub
                    End If
                End If
            End If

        End If

        ' Falls back to "-1" when the Tag is Nothing. The check above already rejects "-1", so
        ' normally the chosen code is stored.
        Dim CodigoUsuarioSAP As String = "-1"

        If Not Txt_VenSap.Tag Is Nothing Then
            CodigoUsuarioSAP = CStr(Txt_VenSap.Tag)
        End If


        ' An existing row keeps its UsuarioCreador and only UsuarioModificador is set. A new row
        ' gets both set to the logged-in user. In both cases the password is stored through
        ' Globales.Encripta, and the fixed flags are PermitirEditarCant True, Tienda "S" and
        ' AutorizaTrans "S".
        If DatosUsuario.Tables(0).Rows.Count > 0 Then

            DatosUsuario.Tables(0).Rows(0).Item("CodigoUsuario") = Txt_idusuario.Text
            DatosUsuario.Tables(0).Rows(0).Item("Password") = Globales.Encripta(Txt_Password.Text)
            DatosUsuario.Tables(0).Rows(0).Item("Nombre") = Txt_nombre.Text
            DatosUsuario.Tables(0).Rows(0).Item("CodigoUsuarioSAP") = CodigoUsuarioSAP
            DatosUsuario.Tables(0).Rows(0).Item("PermitirEditarCant") = True
            DatosUsuario.Tables(0).Rows(0).Item("Email") = Txt_correo.Text
            DatosUsuario.Tables(0).Rows(0).Item("UsuarioModificador") = Globales.Usuario
            DatosUsuario.Tables(0).Rows(0).Item("Tienda") = "S"
            DatosUsuario.Tables(0).Rows(0).Item("AutorizaTrans") = "S"
        Else
            Dim Fila As DataRow = DatosUsuario.Tables(0).NewRow()
            Fila("CodigoUsuario") = Txt_idusuario.Text
            Fila("Password") = Globales.Encripta(Txt_Password.Text)
            Fila("Nombre") = Txt_nombre.Text
            Fila("CodigoUsuarioSAP") = CodigoUsuarioSAP
            Fila("PermitirEditarCant") = True
            Fila("Email") = Txt_correo.Text
            Fila("UsuarioCreador") = Globales.Usuario
            Fila("UsuarioModificador") = Globales.Usuario
            Fila("Tienda") = "S"
            Fila("AutorizaTrans") = "S"
            DatosUsuario.Tables(0).Rows.Add(Fila)
        End If

        Resultado = Globales.Ws.CreateUpdateUsuariosAppMovil(DatosUsuario)
        ' Any result other than "0" shows the save error and leaves the fields filled, so the user
        ' can retry.
        If Resultado = "0" Then
            Globales.CreateAuditoria(Globales.Usuario, Me.Text, "Guardó/Actualizó Usuario App Movil: " & Txt_idusuario.Text, Date.Now, "Agregar/Actualizar", Globales.Usuario)

            If PermisosModificados Then

                Dim RegistroPermisosTemporales As New DataSet
                ' Starts from the KLKPOS template and re-keys every row to the new id in column 0.
                ' For each template row, the first edited row with the same trimmed column 2
                ' supplies column 1. Example: template keys A and B, edited rows only B=X → A
                ' keeps its template value and B becomes X.
                RegistroPermisosTemporales = Globales.Ws.GetUserSecurityAppMovil("KLKPOS")

                For I = 0 To RegistroPermisosTemporales.Tables(0).Rows.Count - 1
                    RegistroPermisosTemporales.Tables(0).Rows(I).Item(0) = Txt_idusuario.Text

                    For J = 0 To RegistrosPermisosApp.Tables(0).Rows.Count - 1

                        If Trim(RegistroPermisosTemporales.Tables(0).Rows(I).Item(2)) = Trim(RegistrosPermisosApp.Tables(0).Rows(J).Item(2)) Then
                            RegistroPermisosTemporales.Tables(0).Rows(I).Item(1) = RegistrosPermisosApp.Tables(0).Rows(J).Item(1)
                            Exit For
                        End If
                    Next
                Next

                Dim res_app_mobile_permisos As String = Globales.Ws.SaveUserSecurityAppMovil(RegistroPermisosTemporales)
                ' A numeric reply counts as success. Otherwise the method exits before the success
                ' message and the clear, so the form keeps its data.
                If IsNumeric(res_app_mobile_permisos) = True Then
                    Globales.CreateAuditoria(Globales.Usuario, Me.Text, "Guardo/Actualizo Autorización " & Txt_idusuario.Text, Date.Now, "Agregar/Actualizar", Globales.Usuario)
                Else
                    MensajeLocal(Globales.msg_app_save_error, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            Else
                ' A new user whose permissions were never edited gets the template rows verbatim
                ' under its own id. An existing user's permissions are left untouched.
                If UsuarioExistente = False Then
                    RegistrosPermisosApp = Globales.Ws.GetUserSecurityAppMovil("KLKPOS")

                    For I = 0 To RegistrosPermisosApp.Tables(0).Rows.Count - 1
                        RegistrosPermisosApp.Tables(0).Rows(I).Item("UserID") = Txt_idusuario.Text
                    Next

                    ' Marks the re-keyed rows as unchanged before they are sent to the service.
                    RegistrosPermisosApp.AcceptChanges()

                    Globales.Ws.SaveUserSecurityAppMovil(RegistrosPermisosApp)
                End If
            End If

            MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)

            ' Clearing also resets UsuarioExistente and the permission flags, so the next entry is
            ' treated as a new user.
            statusLimpiarControles = True
            LimpiarControles()
        Else
            MensajeLocal(Globales.msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If



    End Sub

    ''' <summary>
    ''' Returns the form to new-user mode. It reloads the blank record, empties every field and
    ''' resets the seller Tag to "-1". The id is made editable again and delete is disabled until
    ''' another record is loaded.
    ''' </summary>
    Private Sub LimpiarControles()
        DatosUsuario = Globales.Ws.GetUsuariosAppMovilByCodigo("")
        Txt_idusuario.Text = ""
        Txt_nombre.Text = ""
        Txt_correo.Text = ""
        Txt_Password.Text = ""
        Txt_VenSap.Tag = "-1"
        Txt_VenSap.Text = ""
        statusLimpiarControles = False

        Chk_visiblePassword.Checked = False

        Txt_nombre.Enabled = True
        Txt_correo.Enabled = True
        Btn_BusVenSap.Enabled = True
        Txt_VenSap.Enabled = True
        Txt_Password.Enabled = True
        Txt_idusuario.ReadOnly = False

        Btn_Eliminar.Enabled = False

        ' Reset drops the tables as well as the rows. Saving a new user without edited permissions
        ' reassigns this dataset before reading it.
        RegistrosPermisosApp.Reset()
        ExistenteRegistros = False
        PermisosModificados = False
        UsuarioExistente = False

        Txt_idusuario.Focus()

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        statusLimpiarControles = True
        LimpiarControles()
        UsuarioExistente = False
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        ' Case-insensitive comparison, so the logged-in user cannot delete their own account in
        ' any letter case.
        If Txt_idusuario.Text.ToUpper = Globales.Usuario.ToUpper Then
            MensajeLocal("No se puede eliminar el usuario, el usuario se encuentra conectado", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' Button2 makes "No" the default answer, so pressing Enter does not delete.
        Dim dr_q As DialogResult = MessageBox.Show("Esta acción borrará el usuario. ¿Desea continuar?", Globales.msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If dr_q = Windows.Forms.DialogResult.Yes Then

            ' The delete button is enabled only after BuscarUsuario has loaded a record, so this
            ' id is one read from the server.
            Resultado = Globales.Ws.DeleteUsuariosAppMovil(Txt_idusuario.Text)
            If Resultado = "0" Then
                Globales.CreateAuditoria(Globales.Usuario, Me.Text, "Elimino Usuario app Movil: " & Txt_idusuario.Text, Date.Now, "Eliminar/Anular", Globales.Usuario)
                MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)

                statusLimpiarControles = True
                LimpiarControles()
            Else
                MensajeLocal(Globales.msg_app_delete_error, Globales.TipoMensaje.Advertencia)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Public entry point for loading a user by id. Each DBNull column becomes an empty field, and
    ''' the stored password is shown through Globales.DesEncripta. The id is locked so a save
    ''' rewrites the same record. When no row comes back, only focus moves to the name and the flags
    ''' are left as they were.
    ''' </summary>
    Public Sub BuscarUsuario(Id_Usuario As String)

        DatosUsuario = Globales.Ws.GetUsuariosAppMovilByCodigo(Id_Usuario)

        If DatosUsuario.Tables(0).Rows.Count > 0 Then
            UsuarioExistente = True
            If IsDBNull(DatosUsuario.Tables(0).Rows(0).Item("CodigoUsuario")) = True Then
                Txt_idusuario.Text = ""
            Else
                Txt_idusuario.Text = DatosUsuario.Tables(0).Rows(0).Item("CodigoUsuario")
            End If

            If IsDBNull(DatosUsuario.Tables(0).Rows(0).Item("Nombre")) = True Then
                Txt_nombre.Text = ""
            Else
                Txt_nombre.Text = DatosUsuario.Tables(0).Rows(0).Item("Nombre")
            End If

            If IsDBNull(DatosUsuario.Tables(0).Rows(0).Item("Email")) = True Then
                Txt_correo.Text = ""
            Else
                Txt_correo.Text = DatosUsuario.Tables(0).Rows(0).Item("Email")
            End If


            If IsDBNull(DatosUsuario.Tables(0).Rows(0).Item("Password")) = True Then
                Txt_Password.Text = ""
            Else
                Txt_Password.Text = Globales.DesEncripta(CStr(DatosUsuario.Tables(0).Rows(0).Item("Password")))
            End If


            ' A null seller puts back the "-1" marker, so saving this user will demand a seller.
            If IsDBNull(DatosUsuario.Tables(0).Rows(0).Item("CodigoUsuarioSAP")) = True Then
                Txt_VenSap.Tag = "-1"
                Txt_VenSap.Text = ""
            Else
                Txt_VenSap.Tag = DatosUsuario.Tables(0).Rows(0).Item("CodigoUsuarioSAP")
                Txt_VenSap.Text = DatosUsuario.Tables(0).Rows(0).Item("NombreVendedor")
            End If


            Txt_Password.Enabled = True
            Txt_nombre.Enabled = True
            Txt_correo.Enabled = True
            Btn_BusVenSap.Enabled = True
            Txt_VenSap.Enabled = True

            ' Read-only rather than disabled, so the id stays visible and selectable.
            Txt_idusuario.ReadOnly = True
            Txt_nombre.Focus()

            Btn_Eliminar.Enabled = True
        Else

            Txt_nombre.Focus()
        End If
    End Sub

    Private Sub Txt_idusuario_Leave(sender As Object, e As EventArgs) Handles Txt_idusuario.Leave
    End Sub

    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        ' Opened modeless, so this method returns at once; Caso tells the search form which list
        ' to show. The search form carries the picked result back.
        Dim Frm As New Frm_Busqueda : With Frm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "USUARIO_APP_MOVIL"

            .Text = "Buscar Usuarios"
            .Lbl_Buscar.Text = "Id. Usuario/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Hides the message banner once the interval set by MensajeLocal has elapsed.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds. Any other
    ''' Tipo value is ignored and nothing is shown.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        'Tipo mensaje 1 =Error/2 =Guardar
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Mensajes de error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Mensajes de Guardar
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select
    End Sub

    Private Sub Btn_BusVenSap_Click(sender As Object, e As EventArgs) Handles Btn_BusVenSap.Click
        ' Same modeless search as the user search, but for sellers. The chosen seller is expected
        ' to fill the Txt_VenSap Tag and text.
        Dim Frm As New Frm_Busqueda : With Frm
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_VENDEDOR_APP_MOVIL"

            .Text = "Buscar Vendedor"
            .Lbl_Buscar.Text = "Id. vendedor/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Does nothing for an empty id. When Jerarquia_Usuario is above 1, the user also needs
    ''' ModificaPermisos and may not edit their own id. Levels of 1 or below open the permission
    ''' form directly. Exceptions are shown in the banner.
    ''' </summary>
    Private Sub Btn_Permisos_Click(sender As Object, e As EventArgs) Handles Btn_Permisos.Click

        Try

            If (Txt_idusuario.Text <> "") Then

                If Globales.Jerarquia_Usuario > 1 Then
                    If Globales.ModificaPermisos = True Then
                        If Txt_idusuario.Text.ToUpper() = Globales.Usuario.ToUpper() And Globales.Jerarquia_Usuario > 1 Then
                            MensajeLocal("No posee privilegios para cambiar permisos de ususario", Globales.TipoMensaje.Advertencia)

                            Return
                        End If

                        ' Blocks a new, unloaded entry from taking over an id whose permission
                        ' records already exist.
                        ExistenteRegistros = Globales.Ws.GetUserLevelBoolAppMovil(Txt_idusuario.Text)
                        If UsuarioExistente = False And ExistenteRegistros = True Then
                            MensajeLocal("El Id de ususario ya pertenece a un usuario creado", Globales.TipoMensaje.Advertencia)
                        Else

                            ' Uses the form's default instance: it is shown if not yet created,
                            ' otherwise only its id is updated and it is brought forward.
                            If Frm_SeguridadAppMovil.Created = False Then
                                Frm_SeguridadAppMovil.StartPosition = FormStartPosition.CenterScreen
                                Frm_SeguridadAppMovil.Txt_id.Text = Txt_idusuario.Text
                                Frm_SeguridadAppMovil.Show()
                            Else
                                Frm_SeguridadAppMovil.Txt_id.Text = Txt_idusuario.Text
                                Frm_SeguridadAppMovil.BringToFront()
                            End If
                        End If
                    Else
                        MensajeLocal("No posee privilegios para cambiar permisos de ususarios", Globales.TipoMensaje.Advertencia)
                        Return
                    End If
                Else
                    If Frm_SeguridadAppMovil.Created = False Then
                        Frm_SeguridadAppMovil.StartPosition = FormStartPosition.CenterScreen
                        Frm_SeguridadAppMovil.Txt_id.Text = Txt_idusuario.Text
                        Frm_SeguridadAppMovil.Show()
                    Else
                        Frm_SeguridadAppMovil.Txt_id.Text = Txt_idusuario.Text
                        Frm_SeguridadAppMovil.BringToFront()
                    End If
                End If
            End If
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    Private Sub Chk_visiblePassword_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_visiblePassword.CheckedChanged

        ' Consumes the event raised by the reversal below and clears the flag, so the next real
        ' click is handled normally.
        If statusVisibleNegado Then
            statusVisibleNegado = False
            Exit Sub
        End If

        Dim password1 As String = Txt_Password.Text
        Dim valorNegado As Boolean = Chk_visiblePassword.Checked = False

        ' Example for a non-admin ticking the box: Checked becomes True and valorNegado False. The
        ' flag is set, and Checked=False raises this handler again, which sees the flag and exits,
        ' so the box ends unchecked.
        If Globales.Nivel_Usuario <> "ADMINISTRADOR" Then
            statusVisibleNegado = True
            Chk_visiblePassword.Checked = valorNegado
            Exit Sub
        End If

        ' The text is saved before the masking changes and written back afterward, so the password
        ' survives the switch.
        If Chk_visiblePassword.Checked = True Then
            Txt_Password.UseSystemPasswordChar = False
            Txt_Password.PasswordChar = ControlChars.NullChar
            Txt_Password.Text = password1
        Else
            Txt_Password.UseSystemPasswordChar = True
            Txt_Password.PasswordChar = "*"c
            Txt_Password.Text = password1
        End If

    End Sub

    Private Sub Txt_Password_Enter(sender As Object, e As EventArgs) Handles Txt_Password.Enter
        ' The clipboard is wiped both when the password field gains focus and when it loses focus.
        Clipboard.Clear()
    End Sub

    Private Sub Txt_password1_LostFocus(sender As Object, e As EventArgs) Handles Txt_Password.LostFocus
        Clipboard.Clear()
    End Sub
End Class
