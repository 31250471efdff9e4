''' <summary>
''' Edits one record of a master table of debit-note reasons through the web-service object Ws. On
''' load, and after each save, cancel or delete, the code box is filled with the next identifier the
''' service returns, so a new entry starts with its code already set. Saving validates both fields,
''' sends code, name, active flag and user to the insert call, and writes an audit entry when the
''' service answers "0". Search opens a separate form, and AsignarMotivo is the public entry that
''' loads a chosen record and enables deletion.
''' </summary>
Public Class Frm_MaestroMotivosNDebito
    ''' <summary>
    ''' Holds the last result fetched by AsignarMotivo and is read only there.
    ''' </summary>
    Dim dS_Motivo As DataSet
    Private Resultado As String


    Private Sub Frm_MaestroMotivosNDebito_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Pre-fills the code so the form opens ready for a new entry.
        Call UltimoCorrelativo()


    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Dim respuesta As Object

        respuesta = ValidarGuardar()
        ' Validation and save both report success as "0" and failure as "1". A failed check has
        ' already shown its own message, so nothing more happens here.
        If respuesta = "0" Then
            Dim respuestaguardado As String
            respuestaguardado = Guardar()


            ' Guardar also returns "1" after its own exception box, so this warning can follow
            ' that box.
            If respuestaguardado <> "0" Then

                Call MensajeLocal("No se pudo guardar el Motivo, Contacte soporte a técnico", Globales.TipoMensaje.Advertencia)
                Exit Sub
            Else

                Call MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                Call LimpiarCampos()
                Exit Sub
            End If

        End If

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarCampos()
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click

        Dim result As DialogResult = MessageBox.Show("Esta acción borrará el Motivo seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        ' Button2 (No) is the default, so pressing Enter cancels the delete.
        If result <> DialogResult.Yes Then
            Exit Sub
        End If


        ' Deletes by whatever code the box shows. The audit text below still reads txt_Id before
        ' LimpiarCampos replaces it with a new code.
        Resultado = Ws.DeleteMotivoNotaDebito(txt_Id.Text)

        If Resultado = "0" Then

            Call CreateAuditoria(Usuario, Me.Text, ("Elimino Motivo Nota Debito: " + txt_Id.Text), Date.Now, "Eliminar/Anular", Usuario)
            Call MensajeLocal("Eliminado satisfactoriamente", Globales.TipoMensaje.Exito)
            Call LimpiarCampos()
            Call UltimoCorrelativo()
        Else
            Call MensajeLocal("Error al Eliminar", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

    End Sub

    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click

        Dim busqueda As New Frm_Busqueda
        busqueda.StartPosition = FormStartPosition.CenterScreen
        ' Caso selects which lookup the search form runs. Show is non-modal, so this handler
        ' returns without waiting for a choice.
        busqueda.Caso = "MOTIVOS_NotaDebito"
        busqueda.Text = "Buscar Motivo Nota Debito"
        busqueda.Lbl_Buscar.Text = "CodigoMotivo/DescripcionMotivo"
        Call busqueda.Show()
        busqueda.Txt_Filtro.Focus()

    End Sub

    ''' <summary>
    ''' Resets to a blank new entry: active is checked by default, delete is disabled until a record
    ''' is loaded, and a fresh code is requested.
    ''' </summary>
    Private Sub LimpiarCampos()
        txt_Id.Text = ""
        txt_Nombre.Text = ""
        chk_Activo.Checked = True
        Btn_Eliminar.Enabled = False
        UltimoCorrelativo()

    End Sub

    Private Sub UltimoCorrelativo()

        Dim NewId As String
        NewId = Ws.GetNextIdMotivosNotaDebito()
        txt_Id.Text = NewId

    End Sub

    ''' <summary>
    ''' Checks the fields in order and reports only the first empty one.
    ''' </summary>
    Private Function ValidarGuardar()

        If txt_Id.Text = "" Then
            Call MensajeLocal("Debe tener un Codigo asignado", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf txt_Nombre.Text = "" Then
            Call MensajeLocal("Debe colocar un Nombre de Motivo no vacío", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If
        ValidarGuardar = "0"
    End Function

    Private Function Guardar() As String
        Try
            Dim rspConsulta As String
            Dim Activo As Boolean
            If chk_Activo.Checked = True Then
                Activo = True
            Else
                Activo = False
            End If

            ' One call serves both creating and updating, as the audit text shows.
            rspConsulta = Ws.InsertarMotivosNotaDebito(txt_Id.Text, txt_Nombre.Text, Activo, Usuario)

            If rspConsulta = "0" Then

                Call CreateAuditoria(Usuario, Me.Text, ("Registro/Actualizó Motivo Nota Debito: " + txt_Id.Text), Date.Now, "Creacion/Modificacion", Usuario)
                LimpiarCampos()
                Call UltimoCorrelativo()
                Return "0"
            Else
                Return "1"
            End If

        Catch ex As Exception
            ' Any exception is shown here and counted as a failure. This includes one thrown by
            ' the audit or reset that follows a successful insert.
            MsgBox(String.Format("Error en Guardar {0}", ex.Message))
            Return "1"
        End Try

    End Function

    '--------- Rutinas ---------'
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)

        ' Only the two listed types show anything; any other Tipo leaves the banner unchanged. The
        ' two cases differ only in colour, and each call restarts Timer1 at 5000 ms.
        Select Case Tipo

            Case Globales.TipoMensaje.Advertencia
                'Mensaje Error/Validacion
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()


            Case Globales.TipoMensaje.Exito
                'Mensaje Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select


    End Sub

    Public Sub AsignarMotivo(CodigoMotivo As String)

        dS_Motivo = Ws.GetMotivosNotaDebitoById(CodigoMotivo)
        ' Fields are filled only from the first row. With no rows, the fields and the delete
        ' button keep their current state and only the focus moves.
        If dS_Motivo.Tables(0).Rows.Count > 0 Then


            If IsDBNull(dS_Motivo.Tables(0).Rows(0).Item("CodigoMotivo")) Then
                txt_Id.Text = ""
            Else
                txt_Id.Text = dS_Motivo.Tables(0).Rows(0).Item("CodigoMotivo")
            End If

            If IsDBNull(dS_Motivo.Tables(0).Rows(0).Item("NombreMotivo")) Then
                txt_Nombre.Text = ""
            Else
                txt_Nombre.Text = dS_Motivo.Tables(0).Rows(0).Item("NombreMotivo")
            End If

            ' A null Activo is shown as inactive.
            If IsDBNull(dS_Motivo.Tables(0).Rows(0).Item("Activo")) Then
                chk_Activo.Checked = False
            Else
                If dS_Motivo.Tables(0).Rows(0).Item("Activo") = True Then
                    chk_Activo.Checked = True
                Else
                    chk_Activo.Checked = False
                End If
            End If

            txt_Nombre.Focus()
            Btn_Eliminar.Enabled = True

        Else
            txt_Nombre.Focus()

        End If
    End Sub

    Private Sub Frm_MaestroMotivosNDebito_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Function keys reuse the buttons' click handlers, so shortcut and mouse follow the same
        ' path.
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

End Class
