''' <summary>
''' Maintains shipping-method records from a single form. On load and after every clear, the code
''' box is filled with the next id from Ws. Saving validates the fields, sends one insert-or-update
''' call and writes an audit entry only when that call returns "0". Deleting asks for confirmation,
''' then deletes and audits in the same way. AsignarMedioDeEnvio is the public way to load an
''' existing record by code, and it is the only place that enables the delete button. Status
''' messages appear in a coloured banner that Timer1 hides after five seconds.
''' </summary>
Public Class Frm_MaestroMediosDeEnvio
    ''' <summary>
    ''' Holds the last result of GetMedioDeEnvioById; only AsignarMedioDeEnvio reads it, always from
    ''' the first row of table 0.
    ''' </summary>
    Private Ds_MediosDeEnvio As DataSet

    ''' <summary>
    ''' The shortcuts go through PerformClick, so F2, F3 and F4 run exactly the same handlers and
    ''' checks as clicking the buttons.
    ''' </summary>
    Private Sub Frm_MaestroMediosDeEnvio_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Busqueda.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
            Case Else
        End Select
    End Sub

    Private Sub Frm_MaestroMediosDeEnvio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Correlativo()
    End Sub

    ''' <summary>
    ''' Correlativo is called on load and from LimpiarCampos, so a blank form always shows a code
    ''' for a new record.
    ''' </summary>
    Private Sub Correlativo()
        Dim Correlativo As String
        Correlativo = Ws.GetNextIdMedioDeEnvio()
        Txt_Codigo.Text = Correlativo
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click

        ' Throughout this form "0" means success. ValidarGuardar has already shown its own
        ' warning, so a failed check returns with no further message.
        If ValidarGuardar() = "0" Then
            If Guardar() = "0" Then
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                LimpiarCampos()
            Else
                MensajeLocal("Error guardando el Medio de Envio", Globales.TipoMensaje.Advertencia)
            End If
        Else
            Return
        End If

    End Sub

    ''' <summary>
    ''' Has no declared return type and returns "0" or "1". It checks the code before the
    ''' description, so only the first missing field is reported.
    ''' </summary>
    Private Function ValidarGuardar()
        If String.IsNullOrWhiteSpace(Txt_Codigo.Text) Then
            MensajeLocal("El Codigo no ha sido asignado", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        If String.IsNullOrWhiteSpace(Txt_Descripcion.Text) Then
            MensajeLocal("Debe introducir la descripcion", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        Return "0"
    End Function

    Private Function Guardar() As String
        Try
            ' One call serves both new and existing codes. Any exception from Ws or
            ' CreateAuditoria is shown in a message box and returned as "1", so the caller also
            ' shows its warning banner.
            If Ws.InsertarUpdateMedioDeEnvio(Txt_Codigo.Text,
                                            Txt_Descripcion.Text,
                                            Chk_Bloqueado.Checked,
                                            Usuario) = "0" Then
                CreateAuditoria(Usuario,
                Me.Text,
                "Registro/Actualizó Medio de Envio: " & Txt_Codigo.Text,
                Date.Now,
                "Creacion/Modificacion",
                Usuario)
                Return "0"
            Else
                Return "1"
            End If

        Catch ex As Exception
            MsgBox(String.Format("Error en Guardar {0}", ex.Message))
            Return "1"
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarCampos()
    End Sub

    ''' <summary>
    ''' Disables delete before fetching a new code, so a cleared form cannot delete the record that
    ''' was last loaded.
    ''' </summary>
    Private Sub LimpiarCampos()
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Chk_Bloqueado.Checked = False
        Btn_Eliminar.Enabled = False
        Correlativo()
    End Sub


    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim res As DialogResult
        ' Button2 is the default button, so pressing Enter picks No and does not delete.
        res = MessageBox.Show("Esta acción borrará el medio de envio seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If res = Windows.Forms.DialogResult.Yes Then
            If Ws.DeleteMedioDeEnvio(Txt_Codigo.Text) = "0" Then
                CreateAuditoria(Usuario,
                                Me.Text,
                                "Elimino Medio de Envio: " & Txt_Codigo.Text,
                                Date.Now,
                                "Eliminar/Anular",
                                Usuario)
                MensajeLocal("Eliminado satisfactoriamente", Globales.TipoMensaje.Exito)
                LimpiarCampos()
                Correlativo()
            Else
                MensajeLocal("Error al Eliminar", Globales.TipoMensaje.Advertencia)
            End If
        Else
            Return
        End If
    End Sub

    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        ' Show opens the search form without blocking this one. Caso sets which kind of record the
        ' search form looks for.
        Dim frm = New Frm_Busqueda()
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Caso = "MEDIOS_DE_ENVIO"
        frm.Text = "Buscar Medio de Envio"
        frm.Lbl_Buscar.Text = "Codigo/Descripcion"
        frm.Show()
        frm.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Fills the form from the first matching row, turning DBNull into an empty string or False. If
    ''' no row matches, the fields stay as they were and delete stays disabled.
    ''' </summary>
    Public Sub AsignarMedioDeEnvio(Codigo As String)
        Ds_MediosDeEnvio = Ws.GetMedioDeEnvioById(Codigo)
        If Ds_MediosDeEnvio.Tables(0).Rows.Count > 0 Then
            If IsDBNull(Ds_MediosDeEnvio.Tables(0).Rows(0).Item("Codigo")) Then
                Txt_Codigo.Text = ""
            Else
                Txt_Codigo.Text = Ds_MediosDeEnvio.Tables(0).Rows(0).Item("Codigo")
            End If

            If IsDBNull(Ds_MediosDeEnvio.Tables(0).Rows(0).Item("Descripcion")) Then
                Txt_Descripcion.Text = ""
            Else
                Txt_Descripcion.Text = Ds_MediosDeEnvio.Tables(0).Rows(0).Item("Descripcion")
            End If


            If IsDBNull(Ds_MediosDeEnvio.Tables(0).Rows(0).Item("Bloqueado")) Then
                Chk_Bloqueado.Checked = False
            Else
                Chk_Bloqueado.Checked = Ds_MediosDeEnvio.Tables(0).Rows(0).Item("Bloqueado")
            End If

            Txt_Descripcion.Focus()
            Btn_Eliminar.Enabled = True
        Else
            Txt_Descripcion.Focus()

        End If
    End Sub


    ''' <summary>
    ''' Stops the timer on its first tick, so each message is hidden once, five seconds after it was
    ''' shown.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' The parameter Mensaje hides the banner control of the same name, so the banner is reached as
    ''' Me.Mensaje. Any Tipo other than Advertencia or Exito shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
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
End Class
