''' <summary>
''' Maintains article groups (code, description and commission percentage) through the remote
''' service reached as Globales.Ws. On load, and after every clear, it asks the service for the next
''' code number, so a new entry starts already numbered. BuscarCodGrupoARTICULO fills the fields
''' from a code and enables deletion. Saving validates the commission range and then calls a single
''' create-or-update method. Deleting refuses assigned groups, asks for confirmation and writes an
''' audit entry. Service results are strings where "0" means success, and feedback appears in a
''' coloured banner that a timer hides after five seconds.
''' </summary>
Public Class Frm_MaestroGrupoArticulo
    ''' <summary>
    ''' Return string of the last save or delete call; only "0" is treated as success.
    ''' </summary>
    Dim Resultado As String
    Dim Datos As New DataSet
    Dim DatosBusqueda As New DataSet
    Dim Correlativo As String

    ''' <summary>
    ''' Form-level shortcuts. Keys typed while a child control has focus reach this handler only if
    ''' the form's KeyPreview is on.
    ''' </summary>
    Private Sub Frm_MaestroTipoArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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

    Private Sub Frm_MaestroTipoArticulo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Correlativos()
    End Sub

    Private Sub Correlativos()
        ' Replaces whatever code is shown, so any loaded record's code is lost whenever this runs.
        Correlativo = Globales.Ws.GetNextGrupoArticuloNumber()
        Txt_Codigo.Text = Correlativo
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "BUSQUEDADEGRUPOARTICULO"
        Busqueda.Text = "Grupo de articulos"
        Busqueda.Lbl_Buscar.Text = "Código/Descripción"
        ' Show rather than ShowDialog, so this handler returns at once and never waits for a
        ' selection.
        Busqueda.Show()
        Busqueda.Txt_Filtro.Focus()
    End Sub

    Sub BuscarCodGrupoARTICULO(ByVal CodGrpArt As String)
        ' Only the first row of the first table is read. With no rows, the fields keep what was
        ' typed, delete stays as it was, and only focus moves.
        DatosBusqueda = Globales.Ws.GetGrupoArticulo_SelectAllByCodigo(CodGrpArt)
        If DatosBusqueda.Tables(0).Rows.Count > 0 Then
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Id")) = True Then
                Txt_Codigo.Text = ""
            Else
                Txt_Codigo.Text = DatosBusqueda.Tables(0).Rows(0)("Id")
            End If
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Descripcion")) = True Then
                Txt_Descrpcion.Text = ""
            Else
                Txt_Descrpcion.Text = DatosBusqueda.Tables(0).Rows(0)("Descripcion")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("PorcComision")) = True Then
                Txt_PorcComision.Text = (FormatNumber(0, 6))
            Else
                ' Shown with six decimals. For example, 2.5 becomes "2.500000", using the current
                ' culture's separators.
                Txt_PorcComision.Text = (FormatNumber(DatosBusqueda.Tables(0).Rows(0)("PorcComision"), 6))
            End If

            Txt_Descrpcion.Focus()
            ' Delete becomes available only after a record has been found.
            Btn_Eliminar.Enabled = True
        Else
            Txt_Descrpcion.Focus()
        End If
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click

        If Txt_Codigo.Text = "" Then
            MensajeLocal("Debe de seleccionar un código", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()
            Exit Sub
        End If

        If Txt_Descrpcion.Text = "" Then
            MensajeLocal("Debe de ingresar el nombre del grupo de articulos", Globales.TipoMensaje.Advertencia)
            Txt_Descrpcion.Focus()
            Exit Sub
        End If

        ' A blank commission is set to 0 and the save stops. Pressing save again then fails the
        ' lower bound below, because 0 < 0.000001.
        If (Txt_PorcComision.Text.Trim.Length = 0) Then
            Txt_PorcComision.Text = (FormatNumber(0, 6))
            Exit Sub
        End If

        ' CDec parses with the current culture, and it throws if the text is not a number.
        If CDec(Txt_PorcComision.Text) >= 100 Then
            MensajeLocal("El porcentaje de la comision no puede ser mayor o igual al 100%", Globales.TipoMensaje.Advertencia)
            Txt_Descrpcion.Focus()
            Exit Sub
        End If


        ' The accepted range is 0.000001 up to just under 100. For example, 99.99 passes, while
        ' 100 or 0 is rejected.
        If CDec(Txt_PorcComision.Text) < 0.000001 Then
            MensajeLocal("El porcentaje de la comision no puede ser menor a 0,000001", Globales.TipoMensaje.Advertencia)
            Txt_Descrpcion.Focus()
            Exit Sub
        End If

        ' The same call serves new and existing codes, and the success text says "added" in both
        ' cases.
        Resultado = Globales.Ws.CreateUpdateGrupoArticulo(Txt_Codigo.Text, Txt_Descrpcion.Text, CDec(Txt_PorcComision.Text))

        If Resultado = "0" Then
            MensajeLocal("Registro agregado satisfactoriamente", Globales.TipoMensaje.Exito)
            ' Clearing also fetches a fresh code number for the next entry.
            LimpiarControles()
        Else
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Sub LimpiarControles()
        Txt_Codigo.Text = ""
        Txt_Descrpcion.Text = ""
        ' Shows two decimals here, while loaded values show six.
        Txt_PorcComision.Text = (FormatNumber(0, 2))
        Btn_Eliminar.Enabled = False
        Txt_Descrpcion.Focus()
        Correlativos()
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click

        Dim response As DialogResult
        Dim ResultadoGrupo As New DataSet
        ' Any row returned for this code blocks deletion before the user is asked.
        ResultadoGrupo = Globales.Ws.GetGrupoAsignado(Txt_Codigo.Text)

        If ResultadoGrupo.Tables(0).Rows.Count > 0 Then
            MsgBox("El grupo de articulo ya ha sido asignado", MsgBoxStyle.Critical)
            Exit Sub
        End If

        response = MessageBox.Show("Esta acción borrara el tipo de articulo seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        ' Button2, "No", is the default, and choosing it does nothing.
        If response = DialogResult.No Then
        ElseIf response = DialogResult.Yes Then
            Resultado = Globales.Ws.DeleteGrupoArticulo(Txt_Codigo.Text)
            If Resultado = "0" Then
                ' The audit entry is written only after a successful delete and records the
                ' current time.
                CreateAuditoria(Usuario, Me.Text,
                          "Elimino  tipo de articulo: " & Txt_Codigo.Text, Date.Now, "Eliminar/Anular", Usuario)
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
            End If
        End If

    End Sub

    Private Sub Txt_PorcComision_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PorcComision.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_PorcComision_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_PorcComision.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' The timer acts once: it hides the banner and stops itself.
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Only the Advertencia (red) and Exito (green) values show a banner; any other Tipo leaves the
    ''' screen unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = System.Drawing.Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = System.Drawing.Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub
End Class
