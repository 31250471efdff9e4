Imports System.Net.Mail
Imports DevComponents.Editors.DateTimeAdv
Public Class Frm_Usuarios
    ''' <summary>
    ''' Resultado holds the string returned by the last save or delete call. Only "0" is treated as
    ''' success.
    ''' </summary>
    Dim Resultado As String
    Dim Datos As New DataSet
    ''' <summary>
    ''' Holds the row loaded by BuscarUsuario. Columns 0–9 are read by position, and "hierarchy" and
    ''' "ModificaPermiso" are read by name.
    ''' </summary>
    Dim DatosBusqueda As New DataSet
    ''' <summary>
    ''' Holds the logged-in user's own row, fetched in Btn_Guardar_Click so its level in column 6
    ''' can be checked.
    ''' </summary>
    Dim DatosUsuario As New DataSet
    ''' <summary>
    ''' Rows from Ws.GetUserLevels, where column 0 is a level name and column 1 its hierarchy
    ''' number. The table is filled once on load and also serves as the list of ids that cannot be
    ''' saved or deleted.
    ''' </summary>
    Dim datosconceptos As New DataSet
    ''' <summary>
    ''' Becomes True once BuscarUsuario has loaded a stored user. It decides which branch the save,
    ''' permission and level checks take, and LimpiarControles sets it back to False.
    ''' </summary>
    Public UsuarioExistente As Boolean

    ''' <summary>
    ''' Set just before this form reverts Chk_visiblePassword itself, so the CheckedChanged event
    ''' that the revert raises is swallowed and the check does not run again.
    ''' </summary>
    Private statusVisibleNegado As Boolean = False
    ''' <summary>
    ''' While this is True, Cbo_nivel_SelectedIndexChanged skips all its checks. Callers set it
    ''' before LimpiarControles so that clearing the level list raises no privilege warnings.
    ''' </summary>
    Private statusLimpiarControles As Boolean = False
    ''' <summary>
    ''' Hierarchy of the user on screen, or 998 when none is loaded. A rejected level change
    ''' restores Cbo_Jerarquia to this value.
    ''' </summary>
    Private Jerarquia As Integer
    ''' <summary>
    ''' Hierarchy as loaded by BuscarUsuario. For a stored user, picking a level whose hierarchy
    ''' equals this value is never rejected.
    ''' </summary>
    Private JerarquiaOriginal As Integer
    ''' <summary>
    ''' Level text put back into Cbo_nivel after a rejected level change for a stored user.
    ''' </summary>
    Private Nivel As String
    ''' <summary>
    ''' Reset to 0 on clearing or on a failed lookup, and set to the length of the loaded password
    ''' in BuscarUsuario.
    ''' </summary>
    Private LongitudClave As Integer = 0
    ''' <summary>
    ''' Public permission rows for the user on screen. In the save path with PermisosModificados,
    ''' column 1 of a row here is copied into the template row whose trimmed column 2 matches.
    ''' </summary>
    Public RegistrosFront As New DataSet
    Public RegistrosBackOffice As New DataSet
    ''' <summary>
    ''' Set by Button1_Click from Ws.GetUserLevelBoolFRONT and Ws.GetUserlevelboolBackOffice. For a
    ''' new id, True in either one keeps the permissions form closed.
    ''' </summary>
    Public existenteFront As Boolean
    Public existenteBackOffice As Boolean
    ''' <summary>
    ''' When True at save time, the permission rows are built by merging RegistrosFront and
    ''' RegistrosBackOffice into fresh template rows instead of saving plain template copies.
    ''' </summary>
    Public PermisosModificados As Boolean

    ''' <summary>
    ''' Form-level shortcuts: F2 saves, F3 opens the user search, F4 clears the form and Esc closes
    ''' it. PerformClick is used so the buttons' own handlers and checks run.
    ''' </summary>
    Private Sub Frm_Usuarios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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

    Private Sub ObtenerFoco(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_idusuario.GotFocus, Txt_nombre.GotFocus, Txt_telefono.GotFocus, Txt_correo.GotFocus, Txt_password1.GotFocus
        Dim Caja As TextBox
        Caja = CType(sender, TextBox)
    End Sub

    Private Sub DejarFoco(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_idusuario.LostFocus, Txt_nombre.LostFocus, Txt_telefono.LostFocus, Txt_correo.LostFocus, Txt_password1.LostFocus
        Dim Caja As TextBox
        Caja = CType(sender, TextBox)
    End Sub

    Private Sub ObtenerFocoFecha(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Caja As DateTimeInput
        Caja = CType(sender, DateTimeInput)
    End Sub

    Private Sub DejarFocoFecha(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Caja As DateTimeInput
        Caja = CType(sender, DateTimeInput)
    End Sub

    ''' <summary>
    ''' Makes Enter act like Tab. Marking the key handled drops the carriage return, and SendKeys
    ''' moves focus to the next control.
    ''' </summary>
    Private Sub CamposEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_idusuario.KeyPress, Txt_nombre.KeyPress, Txt_telefono.KeyPress, Txt_correo.KeyPress, Txt_password1.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    ''' <summary>
    ''' Clears the flags that drive the save path and fills both level lists before anything can
    ''' select a level.
    ''' </summary>
    Private Sub Frm_Usuarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        statusLimpiarControles = False
        PermisosModificados = False
        llenarcombo()
        UsuarioExistente = False
        Label2.Visible = False
        txt_codCajeroERP.Visible = False
        ' Only administrators see the show-password box, while administrators and managers see the
        ' permission flag.
        If Nivel_Usuario <> "ADMINISTRADOR" Then
            Chk_visiblePassword.Visible = False
            Chk_visiblePassword.Enabled = False
        End If
        If Nivel_Usuario <> "ADMINISTRADOR" And Nivel_Usuario <> "GERENTE" Then
            Chk_ModificaPermisos.Visible = False
            Chk_ModificaPermisos.Enabled = False
        End If
        Nivel = " "
        ' 998 is the hierarchy used when no level is known. BuscarUsuario and the level handler
        ' fall back to the same value.
        Jerarquia = 998
    End Sub
    ''' <summary>
    ''' Adds level names to Cbo_nivel and hierarchies to Cbo_Jerarquia in the same row order, so
    ''' index i in one list pairs with index i in the other. Cbo_nivel_SelectedIndexChanged relies
    ''' on that pairing.
    ''' </summary>
    Private Sub llenarcombo()
        datosconceptos = Ws.GetUserLevels()
        Dim I As Integer
        If datosconceptos.Tables(0).Rows.Count > 0 Then
            For I = 0 To datosconceptos.Tables(0).Rows.Count - 1 Step +1
                Cbo_nivel.Items.Add(datosconceptos.Tables(0).Rows(I).Item(0))
                Cbo_Jerarquia.Items.Add(datosconceptos.Tables(0).Rows(I).Item(1))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Validates the form, then saves the user, then writes its permission rows. The steps run in
    ''' order, and any failed check exits before anything is stored.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        If Txt_idusuario.TextLength = 0 Then
            MensajeLocal("Debe ingresar el usuario", Globales.TipoMensaje.Advertencia)
            Txt_idusuario.Focus()
            Exit Sub
        Else
            ' The id is upper-cased and trimmed, then compared with each level name as stored. For
            ' example, " administrador" matches a level stored as "ADMINISTRADOR" and is refused.
            Dim i As Integer
            Dim ID As String
            For i = 0 To datosconceptos.Tables(0).Rows.Count - 1 Step +1
                ID = datosconceptos.Tables(0).Rows(i).Item(0)
                If Trim(Txt_idusuario.Text.ToUpper) = ID Then
                    MensajeLocal("Id Usuario reservada por el sistema", Globales.TipoMensaje.Advertencia)
                    Txt_idusuario.Focus()
                    Exit Sub
                End If
            Next
        End If

        If Txt_nombre.TextLength = 0 Then
            MensajeLocal("Debe ingresar el nombre", Globales.TipoMensaje.Advertencia)
            Txt_nombre.Focus()
            Exit Sub
        ElseIf Txt_password1.TextLength = 0 Then
            MensajeLocal("Debe ingresar la contraseña", Globales.TipoMensaje.Advertencia)
            Txt_password1.Focus()
            Exit Sub
        ElseIf Txt_correo.TextLength > 0 Then
            Try
                Dim Addr = New MailAddress(Txt_correo.Text)
            Catch ex As Exception
                MensajeLocal("Formato de correo incorrecto", Globales.TipoMensaje.Advertencia)
                Txt_correo.Focus()
                Exit Sub
            End Try
        End If
        If Cbo_nivel.Text.Trim = "" Then
            MensajeLocal("Debe seleccionar un nivel de usuario", Globales.TipoMensaje.Advertencia)
            Cbo_nivel.Focus()
            Cbo_nivel.DroppedDown = True
            Exit Sub
        End If

        ' Only a new entry is checked for a clash. If the id already returns rows, the user is
        ' asked before overwriting, and "No" returns focus with the id selected. A loaded user
        ' skips straight to the password check.
        If UsuarioExistente = False Then
            Dim datosExistente As New DataSet
            datosExistente = Ws.GetUsuariosSelect(Trim(Txt_idusuario.Text))
            If datosExistente.Tables.Count > 0 Then
                If datosExistente.Tables(0).Rows.Count > 0 Then
                    If MessageBox.Show("Este usuario ya se encuentra creado ,¿Desea sobrescribirlo?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        GoTo GrabarUsuario
                    Else
                        Txt_idusuario.Focus()
                        Txt_idusuario.SelectAll()
                        Exit Sub
                    End If
                End If
            End If
        End If
GrabarUsuario:
        ' The encrypted password and the id go to Ws.ValidaClave. Any returned row means that
        ' password was used before, and the save stops.
        Dim datosClave As New DataSet
        datosClave = Ws.ValidaClave(Encripta(Txt_password1.Text), Trim(Txt_idusuario.Text))
        If datosClave.Tables.Count > 0 Then
            If datosClave.Tables(0).Rows.Count > 0 Then
                MensajeLocal("La contraseña ya ha sido utilizada, por favor verifique", Globales.TipoMensaje.Advertencia)
                Txt_password1.Focus()
                Txt_password1.SelectAll()
                Exit Sub

            End If
        End If
        ' Reads the logged-in user's own row, and only when its column 6 is "ADMINISTRADOR" may
        ' the chosen level be "ADMINISTRADOR". If no row comes back, this check is skipped.
        DatosUsuario = (Ws.GetUsuariosSelect(Usuario))
        If DatosUsuario.Tables.Count > 0 Then
            If DatosUsuario.Tables(0).Rows.Count > 0 Then
                If DatosUsuario.Tables(0).Rows(0).Item(6) <> "ADMINISTRADOR" And Cbo_nivel.Text = "ADMINISTRADOR" Then
                    MensajeLocal("No posee privilegios para crear un usuario Administrador", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If
        End If

        ' The password is passed encrypted and Chk_bloqueado is passed as its CheckState. A result
        ' of "0" means success, and anything else shows the save error.
        Resultado = Ws.CreateUpdateUsuarios(Txt_idusuario.Text, Txt_nombre.Text, Txt_telefono.Text, Txt_correo.Text, Encripta(Txt_password1.Text), Chk_bloqueado.CheckState, Cbo_nivel.Text, Txt_VenSap.Text, Lbl_VendedorSap.Text, Chk_Autoriza.Checked, Chk_ModificaPermisos.Checked)
        If Resultado = "0" Then
            Call CreateAuditoria(Usuario, Me.Text, "Guardó/Actualizó Usuario: " & Txt_idusuario.Text, Date.Now, "Agregar/Actualizar", Usuario)
            ' When permissions were edited, the template rows from the two "KLKPOS" calls are
            ' re-keyed to this id and merged with the edited rows before saving.
            If PermisosModificados = True Then
                Dim datosbackoffice As New DataSet
                Dim datosfront As New DataSet
                datosbackoffice = Ws.GetUserSecurityBackOffice("KLKPOS")
                datosfront = Ws.GetUserSecurityFront("KLKPOS")
                Dim I As Integer
                ' Each template row gets this id in column 0. It then takes column 1 from the
                ' first edited row whose trimmed column 2 matches; for example, a template row
                ' "VENTAS" takes the value from an edited row " VENTAS ". Template rows with no
                ' match keep their own column 1.
                For I = 0 To datosfront.Tables(0).Rows.Count - 1
                    datosfront.Tables(0).Rows(I)(0) = Txt_idusuario.Text
                    Dim Y As Integer
                    For Y = 0 To RegistrosFront.Tables(0).Rows.Count - 1
                        If Trim(datosfront.Tables(0).Rows(I)(2)) = Trim(RegistrosFront.Tables(0).Rows(Y)(2)) Then
                            datosfront.Tables(0).Rows(I)(1) = RegistrosFront.Tables(0).Rows(Y)(1)
                            Exit For
                        End If
                    Next
                Next
                For I = 0 To datosbackoffice.Tables(0).Rows.Count - 1
                    datosbackoffice.Tables(0).Rows(I)(0) = Txt_idusuario.Text
                    Dim Y As Integer
                    For Y = 0 To RegistrosBackOffice.Tables(0).Rows.Count - 1
                        If Trim(datosbackoffice.Tables(0).Rows(I)(2)) = Trim(RegistrosBackOffice.Tables(0).Rows(Y)(2)) Then
                            datosbackoffice.Tables(0).Rows(I)(1) = RegistrosBackOffice.Tables(0).Rows(Y)(1)
                            Exit For
                        End If
                    Next
                Next
                ' Only the back-office result is inspected, and a numeric string counts as success
                ' and is audited. Otherwise the warning shows and the form keeps its values,
                ' although the user row has already been saved.
                Ws.SaveUserSecurityFRONT(datosfront)
                Dim Resultado2 As String
                Resultado2 = Ws.SaveUserSecurityBACKOFFICE(datosbackoffice)
                If IsNumeric(Resultado2) = True Then
                    CreateAuditoria(Usuario, Me.Text, "Guardo/Actualizo Autorización " & Me.Txt_idusuario.Text, Date.Now, "Agregar/Actualizar", Usuario)
                Else
                    MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            ElseIf UsuarioExistente = False Then
                RegistrosFront = Ws.GetUserSecurityFront("KLKPOS")
                Dim I As Integer
                For I = 0 To RegistrosFront.Tables(0).Rows.Count - 1
                    RegistrosFront.Tables(0).Rows(I)("UserID") = Txt_idusuario.Text
                Next
                ' AcceptChanges marks the re-keyed rows as unchanged before they are passed to the
                ' save calls.
                RegistrosFront.AcceptChanges()
                RegistrosBackOffice = Ws.GetUserSecurityBackOffice("KLKPOS")
                For I = 0 To RegistrosBackOffice.Tables(0).Rows.Count - 1
                    RegistrosBackOffice.Tables(0).Rows(I)("UserID") = Txt_idusuario.Text
                Next
                RegistrosBackOffice.AcceptChanges()
                Ws.SaveUserSecurityFRONT(RegistrosFront)
                Ws.SaveUserSecurityBACKOFFICE(RegistrosBackOffice)
            End If
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            ' The flag is set before clearing, so resetting Cbo_nivel to no selection skips the
            ' level checks.
            statusLimpiarControles = True
            LimpiarControles()
        Else
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub
    ''' <summary>
    ''' Returns the form to new-user mode. It empties the inputs, re-enables the fields
    ''' BuscarUsuario may have locked, and drops all loaded state.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_idusuario.Text = ""
        Txt_nombre.Text = ""
        Txt_telefono.Text = ""
        Txt_correo.Text = ""
        Txt_password1.Text = ""
        ' statusLimpiarControles is still whatever the caller set and is only cleared below. When
        ' the caller set it, this reset does not run the level checks.
        Cbo_nivel.SelectedIndex = -1
        Lbl_VendedorSap.Text = ""
        Txt_VenSap.Text = ""
        Chk_Autoriza.Checked = False
        statusLimpiarControles = False
        Chk_visiblePassword.Checked = False
        Chk_ModificaPermisos.Checked = False
        ' Applies the same visibility rule for the permission flag as on load.
        If Nivel_Usuario <> "ADMINISTRADOR" And Nivel_Usuario <> "GERENTE" Then
            Chk_ModificaPermisos.Visible = False
            Chk_ModificaPermisos.Enabled = False
        Else
            Chk_ModificaPermisos.Visible = True
            Chk_ModificaPermisos.Enabled = True
        End If
        Chk_bloqueado.Enabled = True
        Txt_nombre.Enabled = True
        Txt_telefono.Enabled = True
        Txt_correo.Enabled = True
        Btn_BusVenSap.Enabled = True
        Txt_VenSap.Enabled = True
        Txt_password1.Enabled = True
        Cbo_nivel.Enabled = True
        Chk_bloqueado.Checked = False
        Txt_idusuario.ReadOnly = False
        Btn_Eliminar.Enabled = False
        UsuarioExistente = False
        Jerarquia = "998"
        Nivel = ""
        LongitudClave = 0
        ' Reset removes the tables altogether, not just their rows. The save merge reads Tables(0)
        ' of both datasets, so they must hold a table again before PermisosModificados is True at
        ' save time.
        RegistrosFront.Reset()
        RegistrosBackOffice.Reset()
        existenteFront = False
        existenteBackOffice = False
        PermisosModificados = False
        Txt_idusuario.Focus()
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        ' The flag is set first so that clearing the level selection skips the level checks.
        statusLimpiarControles = True
        LimpiarControles()
        UsuarioExistente = False
    End Sub

    ''' <summary>
    ''' Deletes the user on screen only if it is not the logged-in user, not a reserved level name,
    ''' and of a rank the caller may remove.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
        If Txt_idusuario.Text.ToUpper = Usuario.ToUpper Then
            MensajeLocal("No se puede eliminar el usuario, el usuario se encuentra conectado", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        Dim i As Integer
        Dim ID As String
        For i = 0 To datosconceptos.Tables(0).Rows.Count - 1 Step +1
            ID = datosconceptos.Tables(0).Rows(i).Item(0)
            If Txt_idusuario.Text.ToUpper = ID.ToUpper Then
                MensajeLocal("No se puede eliminar el usuario, Id Usuario reservada por el sistema", Globales.TipoMensaje.Advertencia)
                Txt_idusuario.Focus()
                Exit Sub
            End If
        Next
        ' Lower numbers outrank higher ones. The check passes at once when the caller is at most 1
        ' and no greater than the target; otherwise it needs ModificaPermisos and a target number
        ' strictly above the caller's. For example, a caller at 3 with the flag may remove 5 but
        ' not 3, and a caller at 1 can never remove 0.
        If Not (Jerarquia_Usuario <= CDbl(Cbo_Jerarquia.Text) And Jerarquia_Usuario <= 1) Then
            If ModificaPermisos = True Then
                If CDbl(Cbo_Jerarquia.Text) <= Jerarquia_Usuario Then
                    MensajeLocal("No posee privilegios para eliminar ususarios: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            Else
                MensajeLocal("No posee privilegios para eliminar ususarios: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        ' The second button is the default, so pressing Enter declines the deletion.
        If MessageBox.Show("Esta acción borrará el usuario. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Resultado = Ws.DeleteUsuarios(Txt_idusuario.Text)
        If Resultado = "0" Then
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            statusLimpiarControles = True
            LimpiarControles()
        Else
            MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Public entry point that loads a stored user into the form by id. With no row, the form stays
    ''' in new-user mode and focus moves to the name.
    ''' </summary>
    Public Sub BuscarUsuario(ByVal Id_Usuario As String)
        DatosBusqueda = Ws.GetUsuariosSelect(Id_Usuario)
        If DatosBusqueda.Tables(0).Rows.Count > 0 Then
            UsuarioExistente = True
            ' Each column is read by position, and a DBNull value becomes empty text or an
            ' unchecked box.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(0)) Then
                Txt_idusuario.Text = ""
            Else
                Txt_idusuario.Text = DatosBusqueda.Tables(0).Rows(0).Item(0)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(1)) Then
                Txt_nombre.Text = ""
            Else
                Txt_nombre.Text = DatosBusqueda.Tables(0).Rows(0).Item(1)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(2)) Then
                Txt_telefono.Text = ""
            Else
                Txt_telefono.Text = DatosBusqueda.Tables(0).Rows(0).Item(2)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(3)) Then
                Txt_correo.Text = ""
            Else
                Txt_correo.Text = DatosBusqueda.Tables(0).Rows(0).Item(3)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(4)) Then
                Txt_password1.Text = ""
            Else
                ' The stored password is decrypted with DesEncripta and shown in the masked box.
                Txt_password1.Text = DesEncripta(DatosBusqueda.Tables(0).Rows(0).Item(4))
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(5)) Then
                Chk_bloqueado.Checked = False
            Else
                Chk_bloqueado.Checked = DatosBusqueda.Tables(0).Rows(0).Item(5)
            End If

            ' A missing hierarchy falls back to 998. Jerarquia and JerarquiaOriginal both take
            ' this value before the level text is assigned.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("hierarchy")) Then
                Cbo_Jerarquia.Text = "998"
            Else
                Cbo_Jerarquia.Text = DatosBusqueda.Tables(0).Rows(0).Item("hierarchy")
            End If
            Jerarquia = CInt(Cbo_Jerarquia.Text)
            JerarquiaOriginal = CInt(Cbo_Jerarquia.Text)

            ' UsuarioExistente and JerarquiaOriginal are already set when this text is assigned.
            ' If the text selects a list item, Cbo_nivel_SelectedIndexChanged runs with the loaded
            ' hierarchy as the original.
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(6)) Then
                Cbo_nivel.Text = ""
            Else
                Cbo_nivel.Text = DatosBusqueda.Tables(0).Rows(0).Item(6)
            End If
            Nivel = Cbo_nivel.Text

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(7)) Then
                Txt_VenSap.Text = ""
            Else
                Txt_VenSap.Text = DatosBusqueda.Tables(0).Rows(0).Item(7)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(8)) Then
                Lbl_VendedorSap.Text = ""
            Else
                Lbl_VendedorSap.Text = DatosBusqueda.Tables(0).Rows(0).Item(8)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(9)) Then
                Chk_Autoriza.Checked = False
            Else
                Chk_Autoriza.Checked = DatosBusqueda.Tables(0).Rows(0).Item(9)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("ModificaPermiso")) Then
                Chk_ModificaPermisos.Checked = False
            Else
                Chk_ModificaPermisos.Checked = DatosBusqueda.Tables(0).Rows(0).Item("ModificaPermiso")
            End If

            ' A user who outranks the caller, meaning a smaller number, is read-only. For example,
            ' a caller at 3 viewing a user at 1 gets every field disabled, while equal or larger
            ' numbers stay editable.
            If Jerarquia < Jerarquia_Usuario Then
                Txt_password1.Enabled = False
                Cbo_nivel.Enabled = False
                Chk_bloqueado.Enabled = False
                Chk_ModificaPermisos.Enabled = False
                Txt_nombre.Enabled = False
                Txt_telefono.Enabled = False
                Txt_correo.Enabled = False
                Btn_BusVenSap.Enabled = False
                Txt_VenSap.Enabled = False
            Else
                Txt_password1.Enabled = True
                Cbo_nivel.Enabled = True
                Chk_bloqueado.Enabled = True
                Chk_ModificaPermisos.Enabled = True
                Txt_nombre.Enabled = True
                Txt_telefono.Enabled = True
                Txt_correo.Enabled = True
                Btn_BusVenSap.Enabled = True
                Txt_VenSap.Enabled = True
            End If

            ' A user at 0 or 1 always gets the permission flag checked and hidden. For other
            ' users, the flag's visibility follows the caller's level.
            If Jerarquia <= 1 Then
                Chk_ModificaPermisos.Checked = True
                Chk_ModificaPermisos.Visible = False
                Chk_ModificaPermisos.Enabled = False
            Else
                If Nivel_Usuario <> "ADMINISTRADOR" And Nivel_Usuario <> "GERENTE" Then
                    Chk_ModificaPermisos.Visible = False
                    Chk_ModificaPermisos.Enabled = False
                Else
                    Chk_ModificaPermisos.Visible = True
                    Chk_ModificaPermisos.Enabled = True
                End If
            End If

            LongitudClave = Txt_password1.TextLength
            ' The id becomes read-only, and Eliminar is enabled, only once a stored user is on
            ' screen.
            Txt_idusuario.ReadOnly = True
            Txt_nombre.Focus()
            Btn_Eliminar.Enabled = True
        Else
            LongitudClave = 0
            Txt_nombre.Focus()
        End If
    End Sub

    Private Sub Txt_idusuario_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_idusuario.Leave
    End Sub

    ''' <summary>
    ''' Opens the search form modelessly with Caso "USUARIO". This method returns at once and reads
    ''' no result.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Busqueda.Click
        Dim NForm As Frm_Busqueda
        NForm = New Frm_Busqueda
        NForm.StartPosition = FormStartPosition.CenterScreen
        NForm.Caso = "USUARIO"
        NForm.Text = "Buscar Usuarios"
        NForm.Lbl_Buscar.Text = "Id. Usuario/Nombre"
        NForm.Show()
        NForm.Txt_Filtro.Focus()
    End Sub

    Private Sub Cbo_nivel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_nivel.GotFocus
    End Sub

    Private Sub Cbo_nivel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_nivel.LostFocus

    End Sub

    ''' <summary>
    ''' Hides the message banner and stops the timer, so each MensajeLocal message shows for one
    ''' interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Shows a coloured banner: warnings in red for 10 seconds and successes in green for 5. Any
    ''' other Tipo does nothing, and starting Timer1 again restarts the countdown for the new
    ''' message.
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
    ''' Opens the same modeless search form, here with Caso "BUSCARVENDEDORSAP".
    ''' </summary>
    Private Sub Btn_BusVenSap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BusVenSap.Click
        Dim NForm As Frm_Busqueda
        NForm = New Frm_Busqueda
        NForm.StartPosition = FormStartPosition.CenterScreen
        NForm.Caso = "BUSCARVENDEDORSAP"
        NForm.Text = "Buscar empleado de ventas SAP"
        NForm.Lbl_Buscar.Text = "Id. vendedor/Nombre"
        NForm.Show()
        NForm.Txt_Filtro.Focus()
    End Sub

    Private Sub Chk_Autoriza_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Autoriza.CheckedChanged
    End Sub

    ''' <summary>
    ''' Opens Frm_SeguridadFront for the id on screen once the rank checks pass, and does nothing
    ''' when the id is empty. Any exception, such as CDbl on a blank hierarchy, is shown as a
    ''' warning.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If Txt_idusuario.Text <> "" Then
                ' Without ModificaPermisos, a caller above 1 cannot touch a target whose number is
                ' at or below its own.
                If ModificaPermisos = False AndAlso (Jerarquia_Usuario >= CDbl(Cbo_Jerarquia.Text) And Not Jerarquia_Usuario <= 1) Then
                    MensajeLocal("No posee privilegios para cambiar permisos de ususarios: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
                ' A target at hierarchy 0 can only be handled by a caller who is also at 0.
                If CDbl(Cbo_Jerarquia.Text) = 0 And Jerarquia_Usuario > 0 Then
                    MensajeLocal("No posee privilegios para cambiar permisos de ususarios: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
                ' Callers above 1 need ModificaPermisos, a target with a strictly larger number,
                ' and an id other than their own. For example, a caller at 2 with the flag may
                ' open another user at 5, but not one at 2 and not their own id.
                If Jerarquia_Usuario > 1 Then
                    If ModificaPermisos = True Then
                        If CDbl(Cbo_Jerarquia.Text) <= Jerarquia_Usuario Then
                            MensajeLocal("No posee privilegios para cambiar permisos de ususarios: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        ElseIf Txt_idusuario.Text.ToUpper = Usuario.ToUpper And Jerarquia_Usuario > 1 Then
                            MensajeLocal("No posee privilegios para cambiar permisos de ususario", Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If

                        ' For a new id, a hit in either lookup means the id is taken, and the form
                        ' stays closed; a loaded user skips this check. The default
                        ' Frm_SeguridadFront instance is reused: it is shown if not yet created,
                        ' otherwise brought forward with the new id.
                        existenteFront = Ws.GetUserLevelBoolFRONT(Txt_idusuario.Text)
                        existenteBackOffice = Ws.GetUserlevelboolBackOffice(Txt_idusuario.Text)
                        If UsuarioExistente = False And (existenteFront = True Or existenteBackOffice = True) Then
                            MensajeLocal("El Id de ususario ya pertenece a un usuario creado", Globales.TipoMensaje.Advertencia)
                        ElseIf Frm_SeguridadFront.Created = False Then
                            Frm_SeguridadFront.StartPosition = FormStartPosition.CenterScreen
                            Frm_SeguridadFront.Txt_id.Text = Txt_idusuario.Text
                            Frm_SeguridadFront.Show()
                        Else
                            Frm_SeguridadFront.Txt_id.Text = Txt_idusuario.Text
                            Frm_SeguridadFront.BringToFront()
                        End If
                    Else
                        MensajeLocal("No posee privilegios para cambiar permisos de ususarios", Globales.TipoMensaje.Advertencia)
                        Exit Sub
                    End If
                Else
                    ' Callers at 0 or 1 reach this point once the hierarchy-0 check has passed.
                    If Frm_SeguridadFront.Created = False Then
                        Frm_SeguridadFront.StartPosition = FormStartPosition.CenterScreen
                        Frm_SeguridadFront.Txt_id.Text = Txt_idusuario.Text
                        Frm_SeguridadFront.Show()
                    Else
                        Frm_SeguridadFront.Txt_id.Text = Txt_idusuario.Text
                        Frm_SeguridadFront.BringToFront()
                    End If
                End If
            End If
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    Private Sub Chk_ActivarComision_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ActivarComision.CheckedChanged
    End Sub

    ''' <summary>
    ''' Keeps Cbo_Jerarquia on the same index as the chosen level and rejects choices the caller may
    ''' not assign, restoring the previous selection.
    ''' </summary>
    Private Sub Cbo_nivel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_nivel.SelectedIndexChanged
        If statusLimpiarControles = False Then
            Cbo_Jerarquia.SelectedIndex = Cbo_nivel.SelectedIndex
            ' No selection maps to hierarchy 998.
            If Cbo_Jerarquia.SelectedIndex = -1 Then
                Cbo_Jerarquia.Text = 998
            End If
            ' For a loaded user, the checks run only when the caller's number is at or above the
            ' new one and the new one differs from the original. For example, a caller at 3
            ' editing a user at 5 is refused when picking 2 or 3 and reverted to Jerarquia and
            ' Nivel, but picking 4 or 7 passes.
            If UsuarioExistente = True Then
                If Jerarquia_Usuario >= CDbl(Cbo_Jerarquia.Text) Then
                    If JerarquiaOriginal <> CDbl(Cbo_Jerarquia.Text) Then
                        If CDbl(Cbo_Jerarquia.Text) > Jerarquia_Usuario Then
                            MensajeLocal("No posee privilegios para cambiar el nivel de seguridad a: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                            Cbo_Jerarquia.Text = Jerarquia
                            Cbo_nivel.Text = Nivel
                            Exit Sub
                        ElseIf Jerarquia_Usuario >= CDbl(Cbo_Jerarquia.Text) And Jerarquia_Usuario > 1 Then
                            MensajeLocal("No posee privilegios para cambiar el nivel de seguridad a: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                            Cbo_Jerarquia.Text = Jerarquia
                            Cbo_nivel.Text = Nivel
                            Exit Sub
                        ElseIf CDbl(Cbo_Jerarquia.Text) = 0 And Jerarquia_Usuario > 0 Then
                            MensajeLocal("No posee privilegios para cambiar el nivel de seguridad a: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                            Cbo_Jerarquia.Text = Jerarquia
                            Cbo_nivel.Text = Nivel
                            Exit Sub
                        ElseIf CDbl(Cbo_Jerarquia.Text) >= Jerarquia_Usuario And Jerarquia_Usuario > 1 Then
                        End If
                    End If
                End If
            Else
                ' For a new entry, a caller above 1 may only pick a number larger than its own, a
                ' caller at 1 may pick 1 or higher, and a caller at 0 may pick anything. A refusal
                ' clears the selection, which re-enters this handler with no index.
                If Jerarquia_Usuario > CDbl(Cbo_Jerarquia.Text) Then
                    MensajeLocal("No posee privilegios para cambiar el nivel de seguridad a: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                    Cbo_Jerarquia.Text = Jerarquia
                    Cbo_nivel.SelectedIndex = -1
                    Exit Sub
                ElseIf Jerarquia_Usuario >= CDbl(Cbo_Jerarquia.Text) And Jerarquia_Usuario > 1 Then
                    MensajeLocal("No posee privilegios para cambiar el nivel de seguridad a: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                    Cbo_Jerarquia.Text = Jerarquia
                    Cbo_nivel.SelectedIndex = -1
                    Exit Sub
                ElseIf CDbl(Cbo_Jerarquia.Text) = 0 And Jerarquia_Usuario > 0 Then
                    MensajeLocal("No posee privilegios para cambiar el nivel de seguridad a: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                    Cbo_Jerarquia.Text = Jerarquia
                    Cbo_nivel.SelectedIndex = -1
                    Exit Sub
                ElseIf CDbl(Cbo_Jerarquia.Text) >= Jerarquia_Usuario And Jerarquia_Usuario > 1 Then
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets only administrators toggle whether the password is visible. For anyone else, the box is
    ''' flipped straight back.
    ''' </summary>
    Private Sub Chk_visiblePassword_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_visiblePassword.CheckedChanged
        If statusVisibleNegado Then
            statusVisibleNegado = False
            Exit Sub
        End If

        Dim claveActual As String = Txt_password1.Text
        ' By this point Checked already holds the new state, so its negation is the value before
        ' the click.
        Dim oldValue As Boolean = Not Chk_visiblePassword.Checked

        If Nivel_Usuario <> "ADMINISTRADOR" Then
            ' This flag makes the CheckedChanged event raised by the revert exit at once.
            statusVisibleNegado = True
            Chk_visiblePassword.Checked = oldValue
            Exit Sub
        End If

        ' The text is read before the mask changes and written back afterwards.
        If Chk_visiblePassword.Checked Then
            Txt_password1.UseSystemPasswordChar = False
            Txt_password1.PasswordChar = ControlChars.NullChar
            Txt_password1.Text = claveActual
        Else
            Txt_password1.UseSystemPasswordChar = True
            Txt_password1.PasswordChar = "*"c
            Txt_password1.Text = claveActual
        End If
    End Sub

    ''' <summary>
    ''' Clears the clipboard when the password box is entered; the LostFocus handler below clears it
    ''' again on leaving.
    ''' </summary>
    Private Sub Txt_password1_Enter(sender As Object, e As EventArgs) Handles Txt_password1.Enter
        Clipboard.Clear()
    End Sub

    Private Sub Txt_password1_LostFocus(sender As Object, e As EventArgs) Handles Txt_password1.LostFocus
        Clipboard.Clear()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_ModificaPermisos.CheckedChanged

    End Sub

    ''' <summary>
    ''' Prints the on-screen user's id, name and password as a label. It uses the same rank checks
    ''' as the permissions button, except that the first check applies whether or not
    ''' ModificaPermisos is set.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            If Txt_idusuario.Text <> "" Then
                ' For example, a caller at 3 cannot print for a user at 3 or 2, whereas callers at
                ' 0 or 1 pass this check.
                If Jerarquia_Usuario >= CDbl(Cbo_Jerarquia.Text) And Not Jerarquia_Usuario <= 1 Then
                    MensajeLocal("No posee privilegios para imprimir claves de usuarios: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
                If CDbl(Cbo_Jerarquia.Text) = 0 And Jerarquia_Usuario > 0 Then
                    MensajeLocal("No posee privilegios para imprimir claves de usuarios: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
                If Jerarquia_Usuario > 1 Then
                    If ModificaPermisos = True Then
                        If CDbl(Cbo_Jerarquia.Text) <= Jerarquia_Usuario Then
                            MensajeLocal("No posee privilegios para imprimir claves de usuarios: " + Cbo_nivel.Text, Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        ElseIf Txt_idusuario.Text.ToUpper = Usuario.ToUpper And Jerarquia_Usuario > 1 Then
                            MensajeLocal("No posee privilegios para imprimir claves de usuarios", Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                        ImprimirEtiqueta()
                    Else
                        MensajeLocal("No posee privilegios para imprimir claves de usuarios", Globales.TipoMensaje.Advertencia)
                        Exit Sub
                    End If
                Else
                    ImprimirEtiqueta()
                End If
            End If
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the label template stored under code "-2". On a ZPL printer, the placeholders {0},
    ''' {1} and {2} get the id, name and plain-text password, and the string goes straight to the
    ''' printer. Otherwise the same values are handed to a ReportsLaunch form.
    ''' </summary>
    Private Sub ImprimirEtiqueta()
        Dim impresora As String = ConfigPOS.ImpresoraEtiquetadora
        ' Inside this method, this local variable hides the form's Etiqueta label.
        Dim Etiqueta As String = ""
        Etiqueta = Ws.GetEtiquetaZPLByCodigo("-2")

        If ConfigPOS.ImpresoraZPL = True Then
            Dim ZPL As String = ""
            ZPL = String.Format(Etiqueta, Txt_idusuario.Text, Txt_nombre.Text, Txt_password1.Text)

            RawPrinterHelper.SendStringToPrinter(impresora, ZPL)
        Else
            Try
                Dim FEtiquetas As New ReportsLaunch
                FEtiquetas.ReporteEtiqueta = "Etiqueta_Clave"
                FEtiquetas.Codigo = Txt_idusuario.Text
                FEtiquetas.Descripcion = Txt_nombre.Text
                FEtiquetas.BarCode = Txt_password1.Text
                FEtiquetas.Copias = 1
                FEtiquetas.Fecha = Date.Today
                FEtiquetas.Imprime = impresora
                ' The global Reporte is set to "ETIQUETA" before the report form is shown.
                Reporte = "ETIQUETA"
                FEtiquetas.Show()
            Catch ex As Exception
                MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            End Try
        End If
    End Sub

End Class
