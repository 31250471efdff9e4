''' <summary>
''' Maintains the codes and names of additional-field table 8 through web service calls. A search
''' opens a modal search form, which passes its result back through the shared Ds_GBusqueda dataset.
''' A found row fills the text boxes, locks the code and enables delete. Save and delete both treat
''' the reply "0" as success and then clear the form. Status messages appear in a colored panel that
''' Timer1 hides.
''' </summary>
Public Class Frm_MaestroCampoAdicional8
    Private Datos As New DataSet
    Private Const IdAdicional As Integer = 8
    Private InfoCampo As New ConfiguracionPOS.ConfigCamposAdicionales

    Private Sub Frm_MaestroCampoAdicional1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' FirstOrDefault gives Nothing when no "Adicional08" entry exists; the next line then
            ' throws, and the empty Catch leaves the default caption.
            InfoCampo = Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.CodigoCampo = "Adicional08").FirstOrDefault
            If Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado) Then
                Me.Text = String.Format("Maestro {0}", InfoCampo.NombrePersonalizado)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        BuscarDatos()
        ' Datos is either the initial lookup or the copied search result, so AsignarDatos runs
        ' only when Rows(0) exists.
        If Datos.Tables(0).Rows.Count > 0 Then
            AsignarDatos()
            Txt_Codigo.Enabled = False
            Btn_Eliminar.Enabled = True
        End If
    End Sub

    Private Sub BuscarDatos()
        ' Datos is preloaded with the lookup for a fixed code, so it still holds a table if the
        ' search dialog returns nothing.
        Datos = Ws.GetTablaAdicionalSelectByCodigo(IdAdicional, "0x0x0x")
        Dim f As New Frm_Busqueda
        f.StartPosition = FormStartPosition.CenterScreen
        f.Caso = "ADICIONAL 8"
        f.IdAdicional = IdAdicional
        f.Text = String.Format("Buscar {0}", If(InfoCampo IsNot Nothing AndAlso Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado), InfoCampo.NombrePersonalizado, "Campo Adicional 8"))
        f.Lbl_Buscar.Text = "Codigo/Descripción"
        f.ShowDialog()
        f.Dispose()
        ' Frm_Busqueda leaves its selection in the shared Ds_GBusqueda. The copy must come before
        ' Reset, which empties that dataset for the next search.
        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            Datos = Ds_GBusqueda.Copy
        End If
        Ds_GBusqueda.Reset()
    End Sub

    Private Sub AsignarDatos()
        ' Only the first row is shown, and it must have "Codigo" and "Nombre" columns.
        Txt_Codigo.Text = Datos.Tables(0).Rows(0)("Codigo")
        Txt_Descripcion.Text = Datos.Tables(0).Rows(0)("Nombre")
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' ValidarGuardar returns "1" at the first empty field, after focusing it, and returns "0"
        ' only when both fields have text.
        If ValidarGuardar() = "0" Then
            Dim Rpt As String = Guardar(Txt_Codigo.Text, Txt_Descripcion.Text)
            If Rpt = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                MsgBox(Rpt)
            End If
        End If
    End Sub

    Private Function ValidarGuardar()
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

    Private Function Guardar(Codigo As String, Nombre As String) As String
        Try
            ' The service's string reply is returned as is, and an exception becomes its message,
            ' so every failure reaches the caller as text other than "0".
            Return Ws.InsertOrUpdateTablaAdicional(IdAdicional, Codigo, Nombre, Globales.Usuario)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub LimpiarControles()
        ' Clear removes rows but keeps the tables, so Tables(0) still exists for the row check
        ' after the next search.
        Datos.Clear()
        Txt_Codigo.Enabled = True
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Btn_Eliminar.Enabled = False
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim Rpt As String = Eliminar(Txt_Codigo.Text)
        If Rpt = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal("Error Eliminando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(Rpt)
        End If
    End Sub

    Private Function Eliminar(Codigo As String) As String
        Dim Ds As New DataSet
        Try
            ' A code that is in use is refused before the delete call, with a message that the
            ' caller reports as an error.
            If Ws.VerificarCodigoCampoAdicionalEnUso(IdAdicional, Codigo) Then
                Return "El Codigo no puede ser eliminado ya que se encuentra asignado ha uno o mas articulos"
            End If
            Return Ws.DeleteTablaAdicionalByCodigo(IdAdicional, Codigo)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer makes it hide the panel only once per message.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Warnings show in red for 10000 ms and successes in green for 5000 ms. Stopping the timer
        ' before restarting it resets the countdown if a message is already showing. Any other
        ' type changes nothing.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Stop()
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Stop()
                Timer1.Interval = 5000
                Timer1.Start()
            Case Else

        End Select
    End Sub
End Class
