''' <summary>
''' Maintains the codes and descriptions of additional field 7 through web service calls. A search
''' loads Datos, and AsignarDatos copies its first row into the text boxes; the code box is then
''' locked, so saving updates that code. Saving and deleting return strings where "0" means success
''' and any other text is shown to the user. MensajeLocal shows a coloured banner, and Timer1 later
''' hides it.
''' </summary>
Public Class Frm_MaestroCampoAdicional7

    Dim Datos As New DataSet
    Const IdAdicional As Integer = 7
    Private InfoCampo As New ConfiguracionPOS.ConfigCamposAdicionales

    Private Sub Frm_MaestroCampoAdicional1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' If no configuration entry matches, InfoCampo becomes Nothing, the property access
            ' throws, and the empty Catch keeps the designer title.
            InfoCampo = Globales.ConfigPOS.CamposAdicionales.FirstOrDefault(Function(c) c.CodigoCampo = "Adicional07")
            If Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado) Then
                Me.Text = String.Format("Maestro {0}", InfoCampo.NombrePersonalizado)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        BuscarDatos()
        ' The form is filled only when rows came back. The code box becomes read-only because it
        ' identifies the record, and deletion is enabled only here.
        If Datos.Tables(0).Rows.Count > 0 Then AsignarDatos() : Txt_Codigo.Enabled = False : Btn_Eliminar.Enabled = True
    End Sub

    Private Sub BuscarDatos()
        'Busca los datos
        Datos = Ws.GetTablaAdicionalSelectByCodigo(IdAdicional, "0x0x0x")

        'Abre el ventana de busqueda
        Dim Form As New Frm_Busqueda
        Form.StartPosition = FormStartPosition.CenterScreen
        Form.Caso = "ADICIONAL 7"
        Form.IdAdicional = IdAdicional
        Form.Text = String.Format("Buscar {0}", If(InfoCampo IsNot Nothing AndAlso Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado), InfoCampo.NombrePersonalizado, "Campo Adicional 7"))
        Form.Lbl_Buscar.Text = "Codigo/Descripción"
        Form.ShowDialog()
        Form.Dispose()

        'Si selecciono algun dato
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' Copy keeps the selection intact after the Reset below, which empties the shared
                ' dataset for the next search.
                Datos = Ds_GBusqueda.Copy
            End If
        End If
        Ds_GBusqueda.Reset()
    End Sub

    Private Sub AsignarDatos()
        Txt_Codigo.Text = Datos.Tables(0).Rows(0).Item("Codigo")
        Txt_Descripcion.Text = Datos.Tables(0).Rows(0).Item("Nombre")
    End Sub


    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If ValidarGuardar() = "0" Then
            'guardar Y Validar la el codigo
            Dim val As String
            val = Guardar(Txt_Codigo.Text, Txt_Descripcion.Text)

            ' Any value other than "0" is either the service reply or an exception message, and it
            ' is displayed raw.
            If val = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                MsgBox(val)
            End If

        End If
    End Sub

    Private Function ValidarGuardar()
        ' Input made only of spaces counts as empty. The first failing check focuses its box and
        ' returns "1", so the description is checked only after the code passes.
        If Txt_Codigo.Text.Trim.Length = 0 Then
            MensajeLocal("El código no puede estar vacío", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()
            Return "1"
        End If

        If Txt_Descripcion.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar una descripcion o nombre", Globales.TipoMensaje.Advertencia)
            Txt_Descripcion.Focus()
            Return "1"
        End If

        Return "0"
    End Function

    Private Function Guardar(ByVal Codigo As String, ByVal Nombre As String) As String
        Try
            ' One call both inserts and updates, keyed by field number and code, and passes the
            ' current user. An exception becomes the returned text, so the caller can display it.
            Return Ws.InsertOrUpdateTablaAdicional(IdAdicional, Codigo, Nombre, Globales.Usuario)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function


    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub LimpiarControles()
        ' This returns the form to new-record mode. Eliminar stays disabled until another
        ' successful search.
        Datos.Clear()
        Txt_Codigo.Enabled = True
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Btn_Eliminar.Enabled = False
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim val As String
        val = Eliminar(Txt_Codigo.Text)

        If val = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal("Error Eliminando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(val)
        End If

    End Sub

    Private Function Eliminar(ByVal Codigo As String) As String
        Dim Dt As New DataSet
        Try
            ' A code still assigned to articles is refused before the delete call, and the
            ' explanation is returned as the result text.
            If Ws.VerificarCodigoCampoAdicionalEnUso(IdAdicional, Codigo) Then
                Return "El Codigo no puede ser eliminado ya que se encuentra asignado ha uno o mas articulos"
            End If
            Return Ws.DeleteTablaAdicionalByCodigo(IdAdicional, Codigo)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function


    'Procedimiento Locales para mostrar mensajes de error al usuario
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        ' Stopping the timer means each banner hides once.
        Me.Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        ' Warnings stay red for 10 seconds and successes stay green for 5 seconds. Any other Tipo
        ' changes nothing.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia

                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = System.Drawing.Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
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
