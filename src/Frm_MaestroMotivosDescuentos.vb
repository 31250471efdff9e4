' Maintains discount-reason records through the Ws service. On load, and again after every clear,
' the next free code from Ws is written into txt_Id, so a new record starts with a code already
' set. Saving checks the code and name, inserts the code, name, blocked flag and user, and writes
' an audit entry when Ws answers "0". AsignarMotivo fills the fields from an existing code and
' enables deletion, which removes the record under the code in txt_Id and audits it. Results
' appear through MensajeLocal, and F2, F3, F4 and Escape stand in for save, search, cancel and
' close.
Imports GReaderApi
Imports BELRINIA.Globales
Public Class Frm_MaestroMotivosDescuentos
    Dim dS_Motivo As DataSet
    Dim Resultado As String
#Region "Load"
    Private Sub Frm_MaestroMotivosDescuentos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UltimoCorrelativo()
    End Sub
#End Region


#Region "Botones"
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' ValidarGuardar answers the string "0" when both fields are filled and "1" otherwise, and
        ' it has already shown the warning, so a failed check needs no further message here.
        If ValidarGuardar() = "0" Then
            Dim Resultado As String
            Resultado = Guardar()
            If Resultado = "0" Then
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                LimpiarCampos()
            Else
                ' Guardar also returns "1" after catching an exception, so that case shows its own
                ' box and then this warning as well.
                MensajeLocal("No se pudo guardar el Motivo, Contacte soporte a técnico", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarCampos()
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim rp As DialogResult
        rp = MessageBox.Show("Esta acción borrará el Motivo seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If rp = System.Windows.Forms.DialogResult.Yes Then
            ' The code deleted is whatever txt_Id currently holds; Btn_Eliminar is enabled only
            ' after AsignarMotivo found a record and is disabled again by LimpiarCampos.
            Resultado = Ws.DeleteMotivoDescuentos(txt_Id.Text)
            If Resultado = "0" Then
                CreateAuditoria(Usuario, Me.Text, "Elimino Motivo Cambio de Precio: " & txt_Id.Text, DateTime.Now, "Eliminar/Anular", Usuario)
                MensajeLocal("Eliminado satisfactoriamente", Globales.TipoMensaje.Exito)
                LimpiarCampos()
                UltimoCorrelativo()
            Else
                MensajeLocal("Error al Eliminar", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim frm As New Frm_Busqueda
        frm.StartPosition = FormStartPosition.CenterScreen
        ' The Caso string selects what the search form looks up; the label only tells the user
        ' which fields the filter matches.
        frm.Caso = "MOTIVOS_Descuentos"
        frm.Text = "Buscar Motivo Descuentos"
        frm.Lbl_Buscar.Text = "CodigoMotivo/DescripcionMotivo"
        frm.Show()
        frm.Txt_Filtro.Focus()
    End Sub
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Besides emptying the fields, this sets Chk_Bloqueado to checked and fetches a fresh code, so
    ''' a cleared form is ready for a new record that starts out blocked.
    ''' </summary>
    Private Sub LimpiarCampos()
        txt_Id.Text = ""
        txt_Nombre.Text = ""
        Chk_Bloqueado.Checked = True
        Btn_Eliminar.Enabled = False
        UltimoCorrelativo()
    End Sub
    Private Sub UltimoCorrelativo()
        Dim Max As String
        Max = Ws.GetNextIdMotivosDescuentos()
        txt_Id.Text = Max
    End Sub
    Private Function ValidarGuardar()
        ' The checks stop at the first empty field, so only one warning is shown even when both
        ' fields are empty.
        If txt_Id.Text = "" Then
            MensajeLocal("Debe tener un Codigo asignado", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf txt_Nombre.Text = "" Then
            MensajeLocal("Debe colocar un Nombre de Motivo no vacío", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If
        Return "0"
    End Function
    Private Function Guardar() As String
        Try
            Dim Bloqueado As Boolean
            If Chk_Bloqueado.Checked = True Then
                Bloqueado = True
            Else
                Bloqueado = False
            End If
            Dim Resultado As String
            ' Ws reports success as "0"; any other reply, or an exception, becomes "1" for the
            ' caller.
            Resultado = Ws.InsertarMotivosDescuentos(txt_Id.Text, txt_Nombre.Text, Bloqueado, Usuario)
            If Resultado = "0" Then
                CreateAuditoria(Usuario, Me.Text, "Registro/Actualizó Motivo Descuentos: " & txt_Id.Text, DateTime.Now, "Creacion/Modificacion", Usuario)
                ' Clearing already reloads the next code into txt_Id, so the follow-up call only
                ' fetches it again.
                LimpiarCampos()
                UltimoCorrelativo()
                Return "0"
            Else

                Return "1"
            End If
        Catch ex As Exception
            MsgBox((String.Format("Error en Guardar {0}", ex.Message)))
            Return "1"
        End Try

    End Function

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        ' Only the warning and success types show a message; any other Tipo value leaves the panel
        ' unchanged. Both cases restart Timer1 with a 5000 ms interval.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select

    End Sub

    Public Sub AsignarMotivo(ByVal CodigoMotivo As String)
        dS_Motivo = Ws.GetMotivosDescuentosById(CodigoMotivo)
        ' Only the first returned row is read. When no row comes back, the fields keep what they
        ' held and the delete button's state does not change.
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
            ' A null Bloqueado is shown as unblocked, unlike a cleared form, which defaults to
            ' blocked.
            If IsDBNull(dS_Motivo.Tables(0).Rows(0).Item("Bloqueado")) Then
                Chk_Bloqueado.Checked = False
            Else
                If dS_Motivo.Tables(0).Rows(0).Item("Bloqueado") = True Then
                    Chk_Bloqueado.Checked = True
                Else
                    Chk_Bloqueado.Checked = False
                End If
            End If
            txt_Nombre.Focus()
            Btn_Eliminar.Enabled = True
        Else
            txt_Nombre.Focus()
        End If
    End Sub
#End Region

#Region "Teclas Rapidas"
    Private Sub Frm_MaestroMotivosDescuentos_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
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
#End Region

End Class
