''' <summary>
''' Maintains warehouse locations: a location is identified by a composite code built as warehouse
''' code, a hyphen, then the location's own code, which is kept in Lbl_CodUbicacion and is the key
''' sent to the web service for lookup, validation and saving. Typing a code and pressing Enter
''' loads an existing record and disables the code field, and that disabled state is what
''' Btn_Guardar_Click treats as editing rather than creating. Saving runs field checks, a duplicate
''' check for new codes, and block rules before calling CreateUpdateUbicacion. Function keys F2, F3
''' and F4 press Save, Search and Cancel, and Escape closes the form.
''' </summary>
Public Class Frm_MaestroUbicaciones
    Dim Resultado As String
    Dim DatosBusqueda As DataSet = New DataSet

    Private Sub Frm_MaestroUbicaciones_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Me.Btn_Guardar.PerformClick()
            Case Keys.F3
                Me.Btn_BuscarUbicacion.PerformClick()
            Case Keys.F4
                Me.Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' MENSAJE VISUALMENTE ESTETICO
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Only the warning and success types show the banner; any other Tipo value leaves the UI
        ' unchanged. Each call restarts the five-second timer, so a new message gets its full
        ' display time.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Fires once after the 5000 ms interval set by MensajeLocal, hides the banner, and stops so it
    ''' does not fire again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    Private Sub Frm_MaestroUndsMedida_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Txt_CodUbicacion.Enabled = True
        Txt_Nombre.Enabled = True
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Returns the form to new-record mode: the code field and warehouse search are re-enabled, so
    ''' the next save runs the duplicate check again.
    ''' </summary>
    Public Sub LimpiarControles()
        Me.Txt_CodAlmacen.Text = ""
        Me.Lbl_Almacen.Text = ""
        Me.Txt_CodUbicacion.Text = ""
        Me.Lbl_CodUbicacion.Text = ""
        Me.Txt_Nombre.Text = ""
        Me.Txt_CodUbicacion.Enabled = True
        Me.Txt_Nombre.Enabled = True
        Me.Btn_BuscarAlmacen.Enabled = True
        Me.Chk_Bloqueado.Checked = False
        Me.Txt_CodUbicacion.Focus()
    End Sub

    Private Sub Btn_BuscarAlmacen_Click(sender As Object, e As EventArgs) Handles Btn_BuscarAlmacen.Click
        Dim Busqueda As Frm_Busqueda = New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "BUSQUEDA_ALMACEN_UBICACION"
        Busqueda.Text = "Almacenes"
        Busqueda.Lbl_Buscar.Text = "Código/Nombre"
        Busqueda.Txt_Filtro.Focus()
        Busqueda.ShowDialog()
        ' After the dialog closes, the composite label is rebuilt only while a new code is being
        ' typed, so it uses whatever warehouse code is now in Txt_CodAlmacen.
        If Txt_CodUbicacion.Enabled AndAlso Txt_CodUbicacion.Text.Length > 0 Then
            Lbl_CodUbicacion.Text = String.Format("{0}-{1}", Txt_CodAlmacen.Text, Txt_CodUbicacion.Text)
        End If
    End Sub

    Private Sub Btn_BuscarUbicacion_Click(sender As Object, e As EventArgs) Handles Btn_BuscarUbicacion.Click
        ' Location search needs a warehouse first; without one it warns and opens no dialog.
        If Txt_CodAlmacen.Text.Trim.Length = 0 Then
            MensajeLocal("Debe seleccionar un almacen", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        Dim Busqueda As Frm_Busqueda = New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "BUSQUEDA_MAESTRO_UBICACION"
        Busqueda.Text = "Ubicaciones"
        Busqueda.Lbl_Buscar.Text = "Código/Nombre"
        Busqueda.Txt_Filtro.Focus()
        Busqueda.ShowDialog()
    End Sub

    Private Sub Txt_CodUbicacion_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodUbicacion.KeyDown
        ' With no warehouse chosen, the typed text is looked up as a full composite code;
        ' otherwise the composite label is used.
        If e.KeyCode = Keys.Enter Then
            If Txt_CodAlmacen.Text.Trim.Length = 0 Then
                BuscarUbicacion(Txt_CodUbicacion.Text)
            Else
                BuscarUbicacion(Lbl_CodUbicacion.Text)
            End If
        End If
    End Sub

    Public Sub BuscarUbicacion(ByVal codigo As String)
        DatosBusqueda = Globales.Ws.GetUbicacionByCodigo(codigo)
        ' A missing table or an empty result leaves the fields as typed and keeps new-record mode,
        ' only moving focus to the name.
        If DatosBusqueda.Tables.Count > 0 AndAlso DatosBusqueda.Tables(0).Rows.Count > 0 Then
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("CodUbicacion")) Then
                Txt_CodUbicacion.Text = ""
                Lbl_CodUbicacion.Text = ""
            Else
                Txt_CodUbicacion.Text = DatosBusqueda.Tables(0).Rows(0)("CodUbicacion")
                ' Strips the warehouse prefix and its separator for display, e.g. CodUbicacion
                ' "A01-R1" with CodAlmacen "A01" gives Mid(valor, 3 + 2) = "R1".
                Dim valor As String = Trim(DatosBusqueda.Tables(0).Rows(0)("CodUbicacion"))
                If (valor.StartsWith(Trim(DatosBusqueda.Tables(0).Rows(0)("CodAlmacen")))) Then
                    valor = Mid(valor, Trim(DatosBusqueda.Tables(0).Rows(0)("CodAlmacen")).Length + 2)
                End If
                Txt_CodUbicacion.Text = valor
                ' Must come after setting Txt_CodUbicacion, because if that box has focus its
                ' TextChanged handler rewrites the label from the short code.
                Lbl_CodUbicacion.Text = DatosBusqueda.Tables(0).Rows(0)("CodUbicacion")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Nombre")) Then
                Txt_Nombre.Text = ""
            Else
                Txt_Nombre.Text = DatosBusqueda.Tables(0).Rows(0)("Nombre")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("CodAlmacen")) Then
                Txt_CodAlmacen.Text = ""
            Else
                Txt_CodAlmacen.Text = DatosBusqueda.Tables(0).Rows(0)("CodAlmacen")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("NombreAlmacen")) Then
                Lbl_Almacen.Text = ""
            Else
                Lbl_Almacen.Text = DatosBusqueda.Tables(0).Rows(0)("NombreAlmacen")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)("Bloqueado")) Then
                Chk_Bloqueado.Checked = False
            Else
                Chk_Bloqueado.Checked = DatosBusqueda.Tables(0).Rows(0)("Bloqueado")
            End If

            ' Locking the code field and warehouse search switches Save into update mode for this
            ' record.
            Txt_CodUbicacion.Enabled = False
            Btn_BuscarAlmacen.Enabled = False
            Txt_Nombre.Focus()
        Else
            Txt_Nombre.Focus()
        End If
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Len(Trim(Txt_CodUbicacion.Text)) = 0 Then
            MensajeLocal("Debe ingresar un codigo", Globales.TipoMensaje.Advertencia)
            Txt_CodUbicacion.Focus()
            Exit Sub
        End If
        If Len(Trim(Txt_Nombre.Text)) = 0 Then
            MensajeLocal("Debe de ingresar el nombre a la ubicacion", Globales.TipoMensaje.Advertencia)
            Txt_Nombre.Focus()
            Exit Sub
        End If
        If Len(Trim(Txt_CodAlmacen.Text)) = 0 Then
            MensajeLocal("Debe seleccionar un almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Exit Sub
        End If

        Dim ReglaBusqueda As DataSet = New DataSet
        ReglaBusqueda = Globales.Ws.GetUbicacionByCodigo(Lbl_CodUbicacion.Text)
        ' A row for the code means it already exists, which blocks saving only in new-record mode
        ' (code field enabled); a loaded record passes through and is updated.
        If ReglaBusqueda.Tables.Count > 0 AndAlso ReglaBusqueda.Tables(0).Rows.Count > 0 Then
            If Txt_CodUbicacion.Enabled = True Then
                MensajeLocal("El código almacen suministrado ya se encuentra creado", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        ReglaBusqueda = Globales.Ws.GetVerificacionBloquearUbicacion(Lbl_CodUbicacion.Text)
        ' The block rules apply only when the box is checked: the location must not be assigned as
        ' a default to any warehouse and must hold zero stock.
        If Chk_Bloqueado.Checked AndAlso ReglaBusqueda.Tables.Count > 0 AndAlso ReglaBusqueda.Tables(0).Rows.Count > 0 Then
            If ReglaBusqueda.Tables(0).Rows(0).Item("AlmacenesAsignados") > 0 Then
                MensajeLocal("No es posible Bloquear la ubicación. La ubicación se encuentra asiganda como ubicación default.", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If CDec(ReglaBusqueda.Tables(0).Rows(0).Item("ExistenciaEnUbicacion")) <> 0 Then
                MensajeLocal("No es posible Bloquear la ubicación.La existencia de los articulos en la ubicación debe ser igual a cero.", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If

        ' The composite label, not the short code in the text box, is the key sent to the service.
        Dim Resultado As String = Globales.Ws.CreateUpdateUbicacion(Lbl_CodUbicacion.Text, Txt_Nombre.Text, Txt_CodAlmacen.Text, Chk_Bloqueado.Checked, Globales.Usuario)

        ' A result of "0" counts as success; any other string shows the generic save error and
        ' keeps the entered data on screen.
        If Resultado = "0" Then
            MensajeLocal("Registro agregado satisfactoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(Globales.msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub Txt_CodUbicacion_TextChanged(sender As Object, e As EventArgs) Handles Txt_CodUbicacion.TextChanged
        ' Only edits made while the box has focus rebuild the composite label, so text set in code
        ' elsewhere does not overwrite the label loaded from the service.
        If Txt_CodUbicacion.Focused = True Then
            Lbl_CodUbicacion.Text = String.Format("{0}-{1}", Txt_CodAlmacen.Text, Txt_CodUbicacion.Text)
        End If

    End Sub
End Class
