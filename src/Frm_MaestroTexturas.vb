''' <summary>
''' Maintains texture records by code and name through the Ws service. Pressing Enter in the code
''' box runs BuscarTextura, which fills and locks a known code and leaves an unknown one editable
''' for a new entry. Saving calls CreateUpdateTextura, and deleting first asks GetTexturaAsignado
''' whether the texture is in use. A "0" reply from either is the only success case and clears the
''' form through LimpiarControles, while Timer1 hides each banner after five seconds.
''' </summary>
Public Class Frm_MaestroTexturas
    ''' <summary>
    ''' Holds what the last save or delete returned; only "0" is read as success.
    ''' </summary>
    Private Resultado As String
    Private DatosBusqueda As New DataSet

    ''' <summary>
    ''' F2 saves, F3 searches, F4 clears and Escape closes, reusing the buttons' click handlers
    ''' through PerformClick.
    ''' </summary>
    Private Sub Frm_MaestroTexturas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Buscar.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Advertencia paints the banner red and Exito green; any other Tipo shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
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

    ''' <summary>
    ''' The stop makes the timer fire once per message.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Frm_MaestroTexturas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Txt_Codigo.Enabled = True
        Txt_Descripcion.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the search form modally for textures, and reads nothing back from it after it closes.
    ''' </summary>
    Private Sub Btn_Buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Buscar.Click
        Dim FORMULARIOBUSQUEDA As New Frm_Busqueda
        FORMULARIOBUSQUEDA.StartPosition = FormStartPosition.CenterScreen
        FORMULARIOBUSQUEDA.Caso = "BUSQUEDA_MAESTRO_TEXTURA"
        FORMULARIOBUSQUEDA.Text = "Texturas"
        FORMULARIOBUSQUEDA.Lbl_Buscar.Text = "Código/Descripción"
        FORMULARIOBUSQUEDA.Txt_Filtro.Focus()
        FORMULARIOBUSQUEDA.ShowDialog()
    End Sub

    ''' <summary>
    ''' On a match, the first row's values fill both boxes, with DBNull as empty text, and
    ''' Txt_Codigo is locked so later actions use that code.
    ''' </summary>
    Sub BuscarTextura(ByVal codigo As String)
        DatosBusqueda = Ws.GetTexturasByCodigo(codigo)
        If DatosBusqueda.Tables(0).Rows.Count > 0 Then

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("IdTextura")) = True Then
                Me.Txt_Codigo.Text = ""
            Else
                Me.Txt_Codigo.Text = DatosBusqueda.Tables(0).Rows(0).Item("IdTextura")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("NombreTextura")) = True Then
                Me.Txt_Descripcion.Text = ""
            Else
                Me.Txt_Descripcion.Text = DatosBusqueda.Tables(0).Rows(0).Item("NombreTextura")
            End If

            Btn_Eliminar.Enabled = True
            Txt_Descripcion.Enabled = True
            Txt_Codigo.Enabled = False
            Txt_Descripcion.Focus()
        Else
            ' No match keeps the code editable, so a new texture can be saved under it.
            Txt_Descripcion.Focus()
        End If
    End Sub

    Private Sub Txt_Codigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Codigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            BuscarTextura(Txt_Codigo.Text)
        End If
    End Sub

    ''' <summary>
    ''' A value of only spaces fails, since Len(Trim("  ")) = 0; the text that passes is sent
    ''' untrimmed.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        If Len(Trim(Txt_Codigo.Text)) = 0 Then
            MensajeLocal("Debe de seleccionar un código", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()
            Exit Sub
        End If
        If Len(Trim(Txt_Descripcion.Text)) = 0 Then
            MensajeLocal("Debe de ingresar el nombre", Globales.TipoMensaje.Advertencia)
            Txt_Descripcion.Focus()
            Exit Sub
        End If

        ' New and existing codes get the same call and the same success message.
        Resultado = Ws.CreateUpdateTextura(Txt_Codigo.Text, Txt_Descripcion.Text, Usuario)
        If Resultado = "0" Then
            MensajeLocal("Registro agregado satisfactoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If

    End Sub

    ''' <summary>
    ''' A texture that GetTexturaAsignado reports as assigned cannot be deleted, and no confirmation
    ''' is shown.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
        If Ws.GetTexturaAsignado(Txt_Codigo.Text) Then
            MsgBox("No es posible eliminar, el mismo se encuentra asignado a uno ó mas artículos", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim ResultBox As DialogResult
        ' Button2 (No) is preselected, so Enter on this dialog keeps the record.
        ResultBox = MessageBox.Show("Esta acción borrara el registro seleccionada. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If ResultBox <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Resultado = Ws.DeleteTextura(Txt_Codigo.Text)
        If Resultado = "0" Then
            ' Logged only when DeleteTextura returns "0", while Txt_Codigo still holds the code
            ' named in the entry.
            CreateAuditoria(Usuario, Text, "Elimino la textura: " & Txt_Codigo.Text, Date.Now, "Eliminar/Anular", Usuario)
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Puts the form in new-entry state: empty fields, an editable code, and Eliminar disabled
    ''' until a lookup finds a texture.
    ''' </summary>
    Sub LimpiarControles()
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""

        Btn_Eliminar.Enabled = False

        Txt_Codigo.Enabled = True
        Txt_Descripcion.Enabled = True
        Btn_Guardar.Enabled = True

        Txt_Codigo.Focus()
    End Sub

End Class
