''' <summary>
''' Maintains the list of credit-note reasons through the Ws service, keeping the form in either a
''' new-record or an edit state. On load and after every clear, UltimoCorrelativo asks the service
''' for the next id and places it in txt_Id. Guardar sends the id, description, active flag and
''' Usuario to a single insert call, which is used for both new and edited records. AsignarMotivo
''' loads a record by code and enables Btn_Eliminar, and deletion removes whatever id is in the box.
''' Every service result is "0" on success, and any other value is treated as failure.
''' </summary>
Public Class Frm_MaestroMotivosNC
    Dim dS_Motivo As DataSet
    Dim Resultado As String

    Private Sub Frm_MaestroMotivosNC_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call UltimoCorrelativo()
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Call LimpiarCampos()
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' ValidarGuardar shows its own warning and returns "1" when a field is empty, so nothing
        ' else happens here. Guardar returns "0" only when the service returned "0" and no
        ' exception was raised.
        If ValidarGuardar() = "0" Then
            If Guardar() <> "0" Then ' si hay un error
                MensajeLocal("No se pudo guardar el Motivo, Contacte soporte a técnico", Globales.TipoMensaje.Advertencia)
            Else
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                Call LimpiarCampos()
            End If
        End If
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim opcion As DialogResult
        opcion = MessageBox.Show("Esta acción borrará el Motivo seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        ' Button2 (No) is the default, so pressing Enter or closing the dialog cancels the delete.
        If opcion <> Windows.Forms.DialogResult.Yes Then Return

        ' This assigns the form-level Resultado field, not the local of the same name in Guardar.
        Resultado = Ws.DeleteMotivoNC(txt_Id.Text)

        If Resultado = "0" Then
            ' The audit entry is written only after the service reports success.
            CreateAuditoria(Globales.Usuario, Me.Text, "Elimino Motivo: " & txt_Id.Text, Date.Now(), "Eliminar/Anular", Usuario)
            MensajeLocal("Eliminado satisfactoriamente", Globales.TipoMensaje.Exito)
            Call LimpiarCampos()
            UltimoCorrelativo()
        Else
            MensajeLocal("Error al Eliminar", Globales.TipoMensaje.Advertencia)
        End If
    End Sub
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim Frm_Busq As New Frm_Busqueda() With {.StartPosition = FormStartPosition.CenterScreen}
        Frm_Busq.Caso = "MOTIVOS_NC"
        Frm_Busq.Text = "Buscar Motivo NC"
        Frm_Busq.Lbl_Buscar.Text = "CodigoMotivo/DescripcionMotivo"
        Frm_Busq.Show()
        Frm_Busq.Txt_Filtro.Focus()
    End Sub
    ''' <summary>
    ''' Returns the form to the new-record state. Active defaults to checked, delete is disabled
    ''' because no record is loaded, and a fresh id is fetched.
    ''' </summary>
    Private Sub LimpiarCampos()
        txt_Id.Text = ""
        txt_Nombre.Text = ""
        chk_Activo.Checked = True
        Btn_Eliminar.Enabled = False
        Call UltimoCorrelativo()
    End Sub
    'Obtiene el último valor disponible en la BD
    Private Sub UltimoCorrelativo()
        Dim retorno As String
        ' The id is only displayed here. Guardar later sends whatever txt_Id holds at save time.
        retorno = Ws.GetNextIdMotivosNC()
        txt_Id.Text = retorno
    End Sub
    Private Function Guardar() As String
        Try
            Dim activo As Boolean
            If chk_Activo.Checked = True Then
                activo = True
            Else
                activo = False
            End If
            ' The same call covers creation and update, as the audit text records.
            Dim Resultado As String = Ws.InsertarMotivosNC(txt_Id.Text, txt_Nombre.Text, activo, Usuario)
            If Resultado = "0" Then
                CreateAuditoria(Globales.Usuario, Me.Text, "Registro/Actualizó Motivo NC: " & txt_Id.Text, Date.Now(), "Creacion/Modificacion", Usuario)
                Call LimpiarCampos()
                UltimoCorrelativo()
                Return "0"
            Else
                Return "1"
            End If
        Catch ex As Exception
            ' Exceptions are shown in a message box and mapped to "1". The caller then also shows
            ' its warning banner.
            MsgBox(String.Format("Error en Guardar {0}", ex.Message))
            Return "1"
        End Try
    End Function
    ''' <summary>
    ''' There is no declared return type, but it returns strings. The id is checked first, so at
    ''' most one warning appears.
    ''' </summary>
    Private Function ValidarGuardar()
        If txt_Id.Text = "" Then
            Call MensajeLocal("Debe tener un Codigo asignado", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf txt_Nombre.Text = "" Then
            Call MensajeLocal("Debe colocar una Descripcion no vacío", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If
        Return "0"
    End Function

    ''' <summary>
    ''' Only the Advertencia (red) and Exito (green) values display anything. Any other Tipo leaves
    ''' the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Satisfactorio
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    Sub AsignarMotivo(CodigoMotivo As String)

        dS_Motivo = Ws.GetMotivosNCById(CodigoMotivo)
        ' When no row matches, the fields keep their previous values and only focus moves.
        If dS_Motivo.Tables(0).Rows.Count > 0 Then
            If IsDBNull(dS_Motivo.Tables(0).Rows(0).Item("CodigoMotivo")) Then
                txt_Id.Text = ""
            Else
                txt_Id.Text = dS_Motivo.Tables(0).Rows(0).Item("CodigoMotivo")
            End If
            If IsDBNull(dS_Motivo.Tables(0).Rows(0).Item("Descripcion")) Then
                txt_Nombre.Text = ""
            Else
                txt_Nombre.Text = dS_Motivo.Tables(0).Rows(0).Item("Descripcion")
            End If
            ' A null Activo leaves the box unchecked, whereas LimpiarCampos defaults it to
            ' checked.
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
    Private Sub Frm_MaestroMotivosNC_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 'Guardar
                ' PerformClick runs the same handlers as the buttons, so the shortcut keys get
                ' identical validation and confirmation.
                Btn_Guardar.PerformClick()
            Case Keys.F3 'Buscar
                Btn_Busqueda.PerformClick()
            Case Keys.F4 'Cancelar
                Btn_Cancelar.PerformClick()
            Case Keys.Escape 'Salir
                Me.Close()
        End Select
    End Sub
End Class
