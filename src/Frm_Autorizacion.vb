''' <summary>
''' Asks for a password and decides whether the operation named by Caso may go ahead. The form's
''' Load handler resets the shared Autorizado flag to False. The Aceptar button, F2 or Enter in the
''' password box then run ValidarClave. ValidarClave passes the Encripta form of the typed text to
''' Ws.Login and checks the first returned row for a password match, a block and the
''' AutorizaTransFront right. It then applies the rule tied to Caso: a Nivel of ADMINISTRADOR, a
''' Ws.HasAccess or Ws.HasAccessFRONT permission, or both. Each decided outcome sets Autorizado and
''' closes the form, so callers learn the result from that flag.
''' </summary>
Public Class Frm_Autorizacion
    ''' <summary>
    ''' Holds the DataSet returned by Ws.Login. ValidarClave reads only table 0, row 0, using the
    ''' columns Password1, Bloqueado, AutorizaTransFront, Nivel and Id_Usuario.
    ''' </summary>
    Private result As New DataSet
    ''' <summary>
    ''' Selects the rule ValidarClave applies after the login checks pass. An empty or unlisted
    ''' value matches no case, so a valid login then changes nothing and the form stays open.
    ''' </summary>
    Public Caso As String = ""
    Public Fila As Integer
    Public UsuarioAprueba As String
    ''' <summary>
    ''' Focus entry and exit both go through FocoTexto, told apart by the argument 1 or 2.
    ''' </summary>
    Private Sub ObtenerFoco(sender As Object, e As EventArgs) Handles Txt_con.GotFocus
        FocoTexto(sender, 1)
    End Sub

    Private Sub DejarFoco(sender As Object, e As EventArgs) Handles Txt_con.LostFocus
        FocoTexto(sender, 2)
    End Sub

    Private Sub LimpiarControles()
        Txt_con.Text = ""
    End Sub

    ''' <summary>
    ''' Every Close call in this form passes through here, so the form is disposed after each check
    ''' result and after Cancelar. TopMost is cleared before that happens.
    ''' </summary>
    Private Sub Frm_autorizacion_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.TopMost = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Key codes 113 and 27 are F2 and Escape. PerformClick sends them through the same Aceptar and
    ''' Cancelar handlers that a mouse click would use.
    ''' </summary>
    Private Sub Frm_Destino_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case 113
                Btn_Aceptar.PerformClick()
            Case 27
                Btn_Cancelar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order: empty input, user found, password match, Bloqueado,
    ''' AutorizaTransFront, then the Caso rule. Failing any step before the Caso rule closes the
    ''' form with Autorizado still False from Load.
    ''' </summary>
    Private Sub ValidarClave()
        ' Empty input shows the red local banner for 10 seconds and returns without calling the
        ' service or closing, so the user can type again.
        If Txt_con.TextLength = 0 Then
            MensajeLocal("Debe introducir la contraseña", Globales.TipoMensaje.Advertencia)
            Txt_con.Focus()
            Exit Sub
        End If

        ' The same Encripta value is sent to Login and compared with Password1 below, so both
        ' checks depend on that one transformation of the typed text.
        result = Ws.Login(Encripta(Txt_con.Text))

        ' No rows means the login was not recognised. The form closes without touching Autorizado.
        If result.Tables(0).Rows.Count = 0 Then
            FrmMensaje_SoloAceptar.Show("Usuario incorrecto", "Información de sistema")
            Me.Close()
            Me.Dispose()
            Txt_con.Focus()
            Exit Sub
        Else
            If result.Tables(0).Rows.Count > 0 Then
                ' Only row 0 is examined, even if Login returns several rows.
                If Verificar(Encripta(Txt_con.Text), result.Tables(0).Rows(0)("Password1")) = False Then
                    FrmMensaje_SoloAceptar.Show("Contraseña incorrecta", "Información de sistema")
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else
                    ' A blocked account is refused even when its password matches.
                    If result.Tables(0).Rows(0)("Bloqueado") = True Then
                        FrmMensaje_SoloAceptar.Show("El usuario se encuentra bloqueado, por favor contacte al administrador del sistema", "Información de sistema")
                        Me.Close()
                        Me.Dispose()
                        Exit Sub
                    Else
                        ' AutorizaTransFront acts as a general gate: without it no Caso rule is
                        ' reached.
                        If result.Tables(0).Rows(0)("AutorizaTransFront") = False Then
                            FrmMensaje_SoloAceptar.Show("El usuario no posee privilegios para autorizar esta transacción", "Información de sistema")
                            Me.Close()
                            Me.Dispose()
                            Exit Sub
                        End If
                    End If
                End If


            End If
        End If


        ' From here the password is valid, the user is not blocked and the user holds
        ' AutorizaTransFront. Each case then grants or denies by writing Autorizado before
        ' closing.
        Select Case Me.Caso
            ' This case and CambioNumero grant on valid credentials alone, with no level or
            ' permission check.
            Case "AutorizaUsuarios"
                Me.Close()
                Autorizado = True
                Me.Dispose()
                Exit Sub
            Case "CambioNumero"
                Autorizado = True
                Me.Close()
                Exit Sub
            Case "CambioIGTFCaja"
                ' UCase makes the level check ignore letter case: a Nivel of "Administrador"
                ' becomes "ADMINISTRADOR" and passes. The same pattern recurs in the other
                ' level-based cases.
                If UCase(result.Tables(0).Rows(0)("Nivel")) <> "ADMINISTRADOR" Then
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else
                    Autorizado = True
                    Me.Close()
                    Exit Sub
                End If

            Case "CambioIGTFEmpresa"
                If UCase(result.Tables(0).Rows(0)("Nivel")) <> "ADMINISTRADOR" Then
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else
                    Autorizado = True
                    Me.Close()
                    Exit Sub
                End If
            Case "TimeLocked"
                If UCase(result.Tables(0).Rows(0)("Nivel")) <> "ADMINISTRADOR" Then
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else
                    Autorizado = True
                    Me.Close()
                    Exit Sub
                End If

            Case "HabilitarCaracteristicasParametrizacion"
                If UCase(result.Tables(0).Rows(0)("Nivel")) <> "ADMINISTRADOR" Then
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else
                    Autorizado = True
                    Me.Close()
                    Exit Sub
                End If

            Case "HabilitarConfiguracionERP"
                If UCase(result.Tables(0).Rows(0)("Nivel")) <> "ADMINISTRADOR" Then
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else
                    ' This case needs both the ADMINISTRADOR level and the ConfiguracionERP
                    ' permission. If the level passes but the permission fails, Autorizado ends
                    ' False.
                    If Ws.HasAccess(result.Tables(0).Rows(0)("Id_Usuario"), "BELRINIA_ConfiguracionERP") Then
                        Autorizado = True
                    Else
                        Autorizado = False
                        MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    End If

                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                End If

            Case "SincronizarExistencia"
                ' Here the ConfiguracionERP permission alone decides, whatever the user's Nivel.
                If Ws.HasAccess(result.Tables(0).Rows(0)("Id_Usuario"), "BELRINIA_ConfiguracionERP") Then
                    Autorizado = True
                Else
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                End If

                Me.Close()
                Me.Dispose()
                Exit Sub
            Case "CambioCorrelativoPOS"
                If UCase(result.Tables(0).Rows(0)("Nivel")) <> "ADMINISTRADOR" Then
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else
                    Autorizado = True
                    Me.Close()
                    Exit Sub
                End If
            Case "Anular Egreso"
                ' The grant branch has no Exit Sub, but control then reaches End Select and leaves
                ' the method, so the effect matches the other cases. The two Anular cases that
                ' follow behave the same way.
                If (Ws.HasAccess(result.Tables(0).Rows(0)("Id_Usuario"), "BELRINIA_Anular_EgresoBoveda") = False) Then
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else

                    Autorizado = True
                    Me.Close()
                End If


            Case "Anular Traslado"
                If (Ws.HasAccess(result.Tables(0).Rows(0)("Id_Usuario"), "BELRINIA_Anular_TrasferenciaBoveda") = False) Then
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else


                    Autorizado = True
                    Me.Close()

                End If


            Case "Anular Ingreso"

                If (Ws.HasAccess(result.Tables(0).Rows(0)("Id_Usuario"), "BELRINIA_Anular_IngresoBoveda") = False) Then
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else
                    Autorizado = True
                    Me.Close()

                End If


            Case "BORRAR VALE FACTURA"
                If UCase(result.Tables(0).Rows(0)("Nivel")) <> "ADMINISTRADOR" Then
                    Autorizado = False
                    MsgBox("El usuario no posee privilegios para autorizar esta transacción", MsgBoxStyle.Critical)
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else
                    Autorizado = True
                    Me.Close()
                    Exit Sub
                End If
            Case "CORTE Z"
                ' The CORTE, CERRAR and CAMBIAR AGENTE cases ask Ws.HasAccessFRONT for a FRONT_
                ' permission instead of checking Nivel. They set Autorizado either way, then
                ' close.
                If Ws.HasAccessFRONT(result.Tables(0).Rows(0)("Id_Usuario"), "FRONT_CerrarCaja") = False Then
                    FrmMensaje_SoloAceptar.Show("No posee privilegios para acceder a esta ventana", "Información de sistema")
                    Autorizado = False
                Else
                    Autorizado = True
                End If
                Me.Close()
                Me.Dispose()
                Exit Sub
            Case "CORTE X"
                If Ws.HasAccessFRONT(result.Tables(0).Rows(0)("Id_Usuario"), "FRONT_CerrarCaja_X") = False Then
                    FrmMensaje_SoloAceptar.Show("No posee privilegios para acceder a esta ventana", "Información de sistema")
                    Autorizado = False
                Else
                    Autorizado = True
                End If
                Me.Close()
                Me.Dispose()
                Exit Sub
            Case "CERRAR_SIN_ARQUEAR"
                If Ws.HasAccessFRONT(result.Tables(0).Rows(0)("Id_Usuario"), "FRONT_CerrarTurnoSinArquear") = False Then
                    FrmMensaje_SoloAceptar.Show("No posee privilegios para realizar esta acción", "Información de sistema")
                    Autorizado = False
                Else
                    Autorizado = True
                End If
                Me.Close()
                Me.Dispose()
                Exit Sub
            Case "CERRAR_EN_NEGATIVO"
                If Ws.HasAccessFRONT(result.Tables(0).Rows(0)("Id_Usuario"), "FRONT_CerrarCajaEnNegativo") = False Then
                    FrmMensaje_SoloAceptar.Show("No posee privilegios para realizar esta acción", "Información de sistema")
                    Autorizado = False
                Else
                    Autorizado = True
                End If
                Me.Close()
                Me.Dispose()
                Exit Sub
            ' Same administrator rule as the earlier cases, but the denial goes through
            ' FrmMensaje_SoloAceptar instead of MsgBox. The grant branch also disposes the form.
            Case "CIERRE CAJA CONTINGENCIA"
                If UCase(result.Tables(0).Rows(0)("Nivel")) <> "ADMINISTRADOR" Then
                    Autorizado = False
                    FrmMensaje_SoloAceptar.Show("El usuario no posee privilegios para autorizar esta transacción", "Información de sistema")
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                Else
                    Autorizado = True
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                End If
            Case "CAMBIAR AGENTE RETENCION"
                If Ws.HasAccessFRONT(result.Tables(0).Rows(0)("Id_Usuario"), "FRONT_CambioAgenteRetencion") = False Then
                    FrmMensaje_SoloAceptar.Show("No posee privilegios para modificar esta opción", "Información de sistema")
                    Autorizado = False
                Else
                    Autorizado = True
                End If
                Me.Close()
                Me.Dispose()
                Exit Sub
            Case "Borrar articulo EtiquetaGuia"
                ' This case uses Ws.HasAccess with a BELRINIA_ permission rather than
                ' HasAccessFRONT, but its flow matches the FRONT_ cases: report a denial, set the
                ' flag, close.
                If Ws.HasAccess(result.Tables(0).Rows(0)("Id_Usuario"), "BELRINIA_Borrar_ArticuloGuia") = False Then
                    FrmMensaje_SoloAceptar.Show("No posee privilegios para modificar esta opción", "Información de sistema")
                    Autorizado = False
                Else
                    Autorizado = True
                End If
                Me.Close()
                Me.Dispose()
                Exit Sub
            ' An unlisted Caso falls here and does nothing. Autorizado keeps its earlier value and
            ' the form remains open for another attempt.
            Case Else

        End Select


    End Sub

    ''' <summary>
    ''' Returns True only when the two strings are equal. ValidarClave passes the Encripta form of
    ''' the typed text and the stored Password1 value.
    ''' </summary>
    Public Function Verificar(pass As String, password As String) As Boolean

        Dim s As Boolean
        If (pass = password) Then
            s = True
        Else
            s = False
        End If

        Return s
    End Function

    ''' <summary>
    ''' Fires once after the interval set by MensajeLocal, then hides the banner and stops. Each
    ''' message therefore shows for a single interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' An Advertencia shows a red banner for 10000 ms, which is 10 seconds. An Exito shows a green
    ''' banner for 5000 ms, which is 5 seconds. Any other Tipo leaves the banner and timer as they
    ''' are.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                ' White text is set on both colours so the message stays readable on the red or
                ' green panel.
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    Private Sub Txt_Montoapertura_KeyDown(sender As Object, e As KeyEventArgs)
        SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        ValidarClave()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Enter in the password box runs the check directly. Setting Handled stops the key from being
    ''' processed further.
    ''' </summary>
    Private Sub Txt_con_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_con.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ValidarClave()
        End If
    End Sub

    ''' <summary>
    ''' Because the flag starts False on every load, closing the form any other way than a
    ''' successful check leaves it False. That includes Cancelar, Escape and the window's close
    ''' button.
    ''' </summary>
    Private Sub Frm_Autorizacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Autorizado = False
    End Sub
End Class
