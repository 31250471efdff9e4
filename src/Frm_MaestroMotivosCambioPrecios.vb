''' <summary>
''' Maintains price-change reason records through the Ws service. On load and after every clear,
''' txt_Id is filled with the next id the service proposes. Saving sends the id, description,
''' blocked flag and Usuario in one insert call, and deleting removes the record whose id is in
''' txt_Id. AsignarMotivo loads an existing record and is what enables deletion. Successful saves
''' and deletes write an audit entry and reset the fields, and status messages appear in a coloured
''' panel driven by a 5-second timer.
''' </summary>
Public Class Frm_MaestroMotivosCambioPrecios

  Private dS_Motivo As DataSet
  Dim Resultado As String

  Private Sub Frm_MaestroMotivosCambioPrecios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    UltimoCorrelativo()
  End Sub

  Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
    ' ValidarGuardar returns "0" only when both the id and the description are non-empty;
    ' otherwise it has already shown its warning, so nothing more happens here.
    If ValidarGuardar() = "0" Then
      Dim result As String

      result = Guardar()
      ' Guardar returns "1" both when the service result is not "0" and when it catches an
      ' exception.
      If result <> "0" Then
        MensajeLocal("No se pudo guardar el Motivo, Contacte soporte a técnico", Globales.TipoMensaje.Advertencia)
      Else
        MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
        LimpiarCampos()
      End If
    End If
  End Sub

  Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
    LimpiarCampos()
  End Sub

  Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
    Dim result As DialogResult
    result = MessageBox.Show("Esta acción borrará el Motivo seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
    If result = System.Windows.Forms.DialogResult.Yes Then
      ' Deletes whatever id is in txt_Id; the button is enabled only after AsignarMotivo finds a
      ' row, and LimpiarCampos disables it again.
      Resultado = Ws.DeleteMotivoCambioPrecio(txt_Id.Text)

      If Resultado = "0" Then
        ' The audit entry is written only when the service reports "0".
        CreateAuditoria(Usuario, Me.Text, "Elimino Motivo Cambio de Precio: " & txt_Id.Text, Date.Now, "Eliminar/Anular", Usuario)
        MensajeLocal("Eliminado satisfactoriamente", Globales.TipoMensaje.Exito)
        LimpiarCampos()
        UltimoCorrelativo()
      Else
        MensajeLocal("Error al Eliminar", Globales.TipoMensaje.Advertencia)
      End If
    End If
  End Sub

  Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
    Dim frm As Frm_Busqueda

    frm = New Frm_Busqueda
    frm.StartPosition = FormStartPosition.CenterScreen
    frm.Caso = "MOTIVOS_CambioPrecio"
    frm.Text = "Buscar Motivo Cambio de Precio"
    frm.Lbl_Buscar.Text = "Codigo/Descripcion"
    ' The search form is shown modeless, so this handler returns without waiting for a selection.
    frm.Show()

    frm.Txt_Filtro.Focus()
  End Sub

  Private Sub LimpiarCampos()
    txt_Id.Text = ""
    txt_Nombre.Text = ""

    ' A cleared form defaults to blocked.
    Chk_Bloqueado.Checked = True
    Btn_Eliminar.Enabled = False

    ' Each clear also asks the service for a new proposed id, so txt_Id is refilled right after
    ' being emptied.
    UltimoCorrelativo()
  End Sub

  Private Sub UltimoCorrelativo()
    Dim Siguiente As String

    Siguiente = Ws.GetNextIdMotivosCambioPrecio()
    txt_Id.Text = Siguiente
  End Sub

  ''' <summary>
  ''' Returns "0" when valid, or "1" at the first failing check after showing its warning; the id is
  ''' checked before the description.
  ''' </summary>
  Private Function ValidarGuardar()
    If txt_Id.Text = "" Then
      MensajeLocal("Debe tener un Codigo asignado", Globales.TipoMensaje.Advertencia)
      ValidarGuardar = "1"
      Exit Function
    End If

    If txt_Nombre.Text = "" Then
      MensajeLocal("La descripcion no puede estar vacía", Globales.TipoMensaje.Advertencia)
      ValidarGuardar = "1"
      Exit Function
    End If

    ValidarGuardar = "0"
  End Function

  Private Function Guardar() As String
    Dim Resultado As String
    Dim estatus As Boolean

    Try
      If Chk_Bloqueado.Checked Then
        estatus = True
      Else
        estatus = False
      End If


      ' The same insert call serves new and existing ids, matching the "Registro/Actualizó" audit
      ' text.
      Resultado = Ws.InsertarMotivosCambioPrecio(txt_Id.Text, txt_Nombre.Text, estatus, Usuario)

      If Resultado = "0" Then
        CreateAuditoria(Usuario, Me.Text, "Registro/Actualizó Motivo Cambio de Precio: " & txt_Id.Text, Date.Now, "Creacion/Modificacion", Usuario)
        LimpiarCampos()
        UltimoCorrelativo()
        Guardar = "0"
      Else
        Guardar = "1"
      End If
    Catch ex As Exception
      MsgBox(String.Format("Error en Guardar {0}", ex.Message))
      Guardar = "1"
    End Try
  End Function

  ''' <summary>
  ''' Only Advertencia (red) and Exito (green) are handled, so any other Tipo shows nothing. Each
  ''' call restarts Timer1 at 5000 ms.
  ''' </summary>
  Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
    Select Case Tipo
      Case Globales.TipoMensaje.Advertencia
        Me.Mensaje.Visible = True
        Me.Mensaje.BackColor = Drawing.Color.Red
        Etiqueta.Text = Mensaje
        Etiqueta.ForeColor = Drawing.Color.White
        Timer1.Enabled = True
        Timer1.Interval = 5000
        Timer1.Start()
      Case Globales.TipoMensaje.Exito
        Me.Mensaje.Visible = True
        Me.Mensaje.BackColor = Drawing.Color.Green
        Etiqueta.Text = Mensaje
        Etiqueta.ForeColor = Drawing.Color.White
        Timer1.Enabled = True
        Timer1.Interval = 5000
        Timer1.Start()
    End Select
  End Sub

  Public Sub AsignarMotivo(ByVal CodigoMotivo As String)
    dS_Motivo = Ws.GetMotivosCambioPrecioById(CodigoMotivo)

    ' When no row comes back, the fields keep their current values and only the focus moves.
    If dS_Motivo.Tables(0).Rows.Count > 0 Then
      If IsDBNull(dS_Motivo.Tables(0).Rows(0)("CodigoMotivo")) Then
        txt_Id.Text = ""
      Else
        txt_Id.Text = dS_Motivo.Tables(0).Rows(0)("CodigoMotivo")
      End If
      If IsDBNull(dS_Motivo.Tables(0).Rows(0)("NombreMotivo")) Then
        txt_Nombre.Text = ""
      Else
        txt_Nombre.Text = dS_Motivo.Tables(0).Rows(0)("NombreMotivo")
      End If
      ' A null Bloqueado is shown unchecked, unlike a cleared form, which defaults to checked.
      If IsDBNull(dS_Motivo.Tables(0).Rows(0)("Bloqueado")) Then
        Chk_Bloqueado.Checked = False
      Else
        If dS_Motivo.Tables(0).Rows(0)("Bloqueado") = True Then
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

  Private Sub Frm_MaestroMotivosCambioPrecios_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
    ' Shortcuts go through PerformClick, so they run the same handlers, validation included.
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
