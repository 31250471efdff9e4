''' <summary>
''' Maintains tax-payer type records, each a code and a description, through the remote service in
''' Globales.Ws, with a search dialog, load-by-code, save and a guarded delete. Pressing Enter in
''' the code box loads an existing record, locks the code and enables delete; if nothing is found,
''' the typed code is saved as a new record. Save and delete both check the service's string reply,
''' where "0" means success, and then reset the form through LimpiarControles. Feedback appears in a
''' coloured banner that Timer1 hides after five seconds.
''' </summary>
Public Class Frm_MaestroTipoContribuyente
    ''' <summary>
    ''' Holds the last reply from a save or delete call; only "0" counts as success.
    ''' </summary>
    Dim Resultado As String
    Dim DatosBusqueda As New DataSet

    Private Sub Frm_MaestroTipoContribuyente_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            ' The keys act through PerformClick, so they run the same checks and service calls as
            ' a mouse click.
            Case Keys.F2 : Btn_Guardar.PerformClick()
            Case Keys.F3 : Btn_Buscar.PerformClick()
            Case Keys.F4 : Btn_Cancelar.PerformClick()
            Case Keys.Escape : Me.Close()
        End Select
    End Sub


    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Any Tipo other than Advertencia or Exito shows nothing. Both branches restart the 5000
        ' ms timer, so a newer message still stays up for five seconds.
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
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Hides the banner and stops the timer on the first tick, so each message shows for one
        ' interval only.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Frm_MaestroTipoContribuyente_Load(sender As Object, e As EventArgs) Handles Me.Load
        Txt_Codigo.Enabled = True
        Txt_Descripcion.Enabled = True

    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        Dim ObjFrmBusqueda = New BELRINIA.Frm_Busqueda
        ObjFrmBusqueda.StartPosition = FormStartPosition.CenterScreen
        ' Caso selects the query the shared search dialog runs; ShowDialog blocks until that
        ' dialog closes.
        ObjFrmBusqueda.Caso = "BUSQUEDA_MAESTRO_TIPO_CONTRIBUYENTE"
        ObjFrmBusqueda.Text = "Tipo Contribuyente"
        ObjFrmBusqueda.Lbl_Buscar.Text = "Código/Descripción"
        ObjFrmBusqueda.Txt_Filtro.Focus()
        ObjFrmBusqueda.ShowDialog()
    End Sub


    Public Sub BuscarTipoContribuyente(codigo As String)
        ' Only the first row of the first table is read, and DBNull fields become empty text.
        DatosBusqueda = Globales.Ws.GetTipoContribuyenteByCodigo(codigo)
        If DatosBusqueda.Tables(0).Rows.Count > 0 Then
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Codigo")) = True Then
                Txt_Codigo.Text = ""
            Else : Txt_Codigo.Text = CStr(DatosBusqueda.Tables(0).Rows(0)("Codigo"))
            End If
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Nombre")) = True Then
                Txt_Descripcion.Text = ""
            Else : Txt_Descripcion.Text = CStr(DatosBusqueda.Tables(0).Rows(0)("Nombre"))
            End If
            Btn_Eliminar.Enabled = True
            Txt_Descripcion.Enabled = True
            ' Locking the code after a load means a later save updates this same code.
            Txt_Codigo.Enabled = False
            Txt_Descripcion.Focus()
        Else
            ' When no row matches, the typed code stays editable and Save will create it as a new
            ' record.
            Txt_Descripcion.Focus()
        End If
    End Sub

    Private Sub Txt_Codigo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Codigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            BuscarTipoContribuyente(Txt_Codigo.Text)
        End If
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' The checks trim the input to reject blank or whitespace-only values, but the untrimmed
        ' text is what gets sent.
        If Len(Trim(Txt_Codigo.Text)) = 0 Then
            MensajeLocal("Debe de ingresar un código", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()
            Exit Sub
        End If
        If Len(Trim(Txt_Descripcion.Text)) = 0 Then
            MensajeLocal("Debe de ingresar una descripcion", Globales.TipoMensaje.Advertencia)
            Txt_Descripcion.Focus()
            Exit Sub
        Else
            ' The same call both creates and updates; the success text says "agregado" in either
            ' case.
            Resultado = Globales.Ws.CreateUpdateTipoContribuyente(Txt_Codigo.Text, Txt_Descripcion.Text)
            If Resultado = "0" Then
                MensajeLocal("Registro agregado satisfactoriamente", Globales.TipoMensaje.Exito)
                Me.LimpiarControles()
            Else
                MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
                Txt_Descripcion.Focus()
            End If
        End If
    End Sub
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim Confirmacion As DialogResult
        ' Deletion is refused before any prompt when the service reports that the type is
        ' assigned.
        If Globales.Ws.GetTipoContribuyenteAsignado(Txt_Codigo.Text) = True Then
            MsgBox("No es posible eliminar el Tipo de Contribuyente, el mismo se encuentra asignado", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Button2 (No) is the default, so pressing Enter at the prompt cancels.
        Confirmacion = MessageBox.Show("Esta acción borrara el tipo de contribuyente seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Confirmacion <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

        Resultado = Globales.Ws.DeleteTipoContribuyente(Txt_Codigo.Text)
        If Resultado = "0" Then
            ' The audit entry is written only after the service confirms the delete.
            CreateAuditoria(Globales.Usuario, Me.Text, "Elimino el tipo de contribuyente: " & Me.Txt_Codigo.Text, Date.Now, "Eliminar/Anular", Globales.Usuario)
            MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)
            Me.LimpiarControles()
        Else
            MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.LimpiarControles()
    End Sub
    Sub LimpiarControles()
        ' Returns the form to its new-record state: empty fields, code editable and delete
        ' disabled.
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Btn_Eliminar.Enabled = False
        Txt_Codigo.Enabled = True
        Txt_Descripcion.Enabled = True
        Btn_Guardar.Enabled = True
        Txt_Codigo.Focus()
    End Sub
End Class
