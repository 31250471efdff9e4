''' <summary>
''' Maintains the records of additional field number 6. A search dialog loads a code and name into
''' the text boxes, and the same boxes feed the save and delete calls on the web service. Datos
''' holds the last search result, and AsignarDatos copies its first row into the form. After a found
''' record the code box is locked and delete is enabled; LimpiarControles undoes both. A service
''' answer of "0" counts as success, any other text is shown to the user, and MensajeLocal shows a
''' coloured banner that Timer1 later hides.
''' </summary>
Public Class Frm_MaestroCampoAdicional6
    Dim Datos As New DataSet
    Const IdAdicional = 6

    Private Sub Frm_MaestroCampoAdicional1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' If no configured field has code Adicional06, FirstOrDefault gives Nothing, the
            ' property access throws, and the empty Catch leaves the designer title in place.
            InfoCampo = Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.CodigoCampo = "Adicional06").FirstOrDefault
            If Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado) Then Me.Text = String.Format("Maestro {0}", InfoCampo.NombrePersonalizado)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        BuscarDatos()

        ' Locking the code after a hit means a following save or delete uses that same code.
        If Datos.Tables(0).Rows.Count > 0 Then
            AsignarDatos()
            Txt_Codigo.Enabled = False
            Btn_Eliminar.Enabled = True
        End If
    End Sub

    Dim InfoCampo As New ConfiguracionPOS.ConfigCamposAdicionales
    Private Sub BuscarDatos()

        ' This call fills Datos before the dialog opens; the dialog's result replaces it only when
        ' it brings rows.
        Datos = Globales.Ws.GetTablaAdicionalSelectByCodigo(IdAdicional, "0x0x0x")


        Dim frm As New Frm_Busqueda
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Caso = "ADICIONAL 6"
        frm.IdAdicional = IdAdicional
        frm.Text = String.Format("Buscar {0}", If(InfoCampo IsNot Nothing AndAlso Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado), InfoCampo.NombrePersonalizado, "Campo Adicional 6"))
        frm.Lbl_Buscar.Text = "Codigo/Descripción"
        frm.ShowDialog()
        frm.Dispose()

        ' Ds_GBusqueda is read after the dialog closes, copied rather than kept, then reset so the
        ' next search starts without its old rows.
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                Datos = Ds_GBusqueda.Copy
            End If
        End If

        Ds_GBusqueda.Reset()

    End Sub

    Private Sub AsignarDatos()
        ' Only the first row is shown, even when the result holds several.
        Txt_Codigo.Text = Datos.Tables(0).Rows(0)("Codigo")
        Txt_Descripcion.Text = Datos.Tables(0).Rows(0)("Nombre")
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If ValidarGuardar() = "0" Then

            Dim Resp As String = Guardar(Txt_Codigo.Text, Txt_Descripcion.Text)

            If Resp = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                MsgBox(Resp)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns "0" when both boxes hold non-blank text. Otherwise it returns "1" after warning
    ''' about and focusing the first blank box, checking the code before the description.
    ''' </summary>
    Private Function ValidarGuardar()
        ValidarGuardar = "0"

        If Txt_Codigo.Text.Trim.Length = 0 Then
            MensajeLocal("El código no puede estar vacío", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()
            ValidarGuardar = "1"
            Exit Function

        End If

        If Txt_Descripcion.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar una descripcion o nombre", Globales.TipoMensaje.Advertencia)
            Txt_Descripcion.Focus()
            ValidarGuardar = "1"
            Exit Function
        End If
    End Function

    Private Function Guardar(Codigo As String, Nombre As String) As String
        Guardar = ""
        Try
            ' The service reply is returned as is. An exception's message is returned instead, so
            ' the caller shows it through the same non-"0" path.
            Guardar = Ws.InsertOrUpdateTablaAdicional(IdAdicional, Codigo, Nombre, Usuario)
        Catch ex As Exception
            Guardar = ex.Message
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub LimpiarControles()
        ' Clear empties the rows but keeps the tables.
        Datos.Clear()
        Txt_Codigo.Enabled = True
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Btn_Eliminar.Enabled = False
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim Resp As String = Eliminar(Txt_Codigo.Text)

        If Resp = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal("Error Eliminando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(Resp)
        End If

    End Sub

    Private Function Eliminar(Codigo As String) As String
        Dim DsEliminar As New DataSet
        Eliminar = ""
        Try

            ' A code still assigned to articles is refused before any delete request, and the
            ' refusal text reaches the user through MsgBox.
            Dim CodigoEnUso As Boolean = Globales.Ws.VerificarCodigoCampoAdicionalEnUso(IdAdicional, Codigo)

            If CodigoEnUso Then
                Eliminar = "El Codigo no puede ser eliminado ya que se encuentra asignado ha uno o mas articulos"
                Exit Function
            End If

            Eliminar = Ws.DeleteTablaAdicionalByCodigo(IdAdicional, Codigo)

        Catch ex As Exception
            Eliminar = ex.Message
        End Try
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub



    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Warnings stay red for 10 seconds and successes green for 5; Timer1_Tick hides the banner
        ' and stops the timer. Other Tipo values change nothing.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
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
