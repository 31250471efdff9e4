''' <summary>
''' Keeps the entries of additional field 9 (a code and a name) through a remote service: they can
''' be searched, loaded, saved and deleted. A search fills the shared Datos set and, when it has
''' rows, loads the first row and locks the code. Save and delete both report through MensajeLocal,
''' and on success call LimpiarControles to return to new-entry mode. The service returns "0" on
''' success and any other string as an error text. Timer1 hides the message panel after a delay.
''' </summary>
Public Class Frm_MaestroCampoAdicional9
    Dim Datos As New DataSet
    Private Const IdAdicional As Integer = 9
    Private InfoCampo As New ConfiguracionPOS.ConfigCamposAdicionales

    Private Sub Frm_MaestroCampoAdicional1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' FirstOrDefault yields Nothing when no entry matches, so the If keeps the default
            ' instance and InfoCampo is never Nothing later; any exception leaves the form title
            ' unchanged.
            InfoCampo = If(Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.CodigoCampo = "Adicional09").FirstOrDefault, InfoCampo)
            If Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado) Then
                Me.Text = String.Format("Maestro {0}", InfoCampo.NombrePersonalizado)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        BuscarDatos()
        ' Only a search with rows loads data; locking the code makes a later save target the
        ' loaded entry instead of a new code.
        If Datos.Tables(0).Rows.Count > 0 Then
            AsignarDatos()
            Txt_Codigo.Enabled = False
            Btn_Eliminar.Enabled = True
        End If
    End Sub

    Private Sub BuscarDatos()
        ' Datos first holds this lookup's result, so it stays in place when the search dialog ends
        ' without rows.
        Datos = Globales.Ws.GetTablaAdicionalSelectByCodigo(IdAdicional, "0x0x0x")
        Dim frmbusqueda As New Frm_Busqueda
        frmbusqueda.StartPosition = FormStartPosition.CenterScreen
        frmbusqueda.Caso = "ADICIONAL 9"
        frmbusqueda.IdAdicional = IdAdicional
        frmbusqueda.Text = String.Format("Buscar {0}", If(Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado), InfoCampo.NombrePersonalizado, "Campo Adicional 9"))
        frmbusqueda.Lbl_Buscar.Text = "Codigo/Descripción"
        frmbusqueda.ShowDialog()
        frmbusqueda.Dispose()
        ' The dialog's results are read from the shared Globales.Ds_GBusqueda after it closes.
        If Globales.Ds_GBusqueda.Tables.Count > 0 AndAlso Globales.Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ' Copy is needed because the Reset below clears the shared set, which Datos would
            ' otherwise still point at.
            Datos = Globales.Ds_GBusqueda.Copy
        End If
        Globales.Ds_GBusqueda.Reset()
    End Sub
    Private Sub AsignarDatos()
        Txt_Codigo.Text = Datos.Tables(0).Rows(0)("Codigo")
        Txt_Descripcion.Text = Datos.Tables(0).Rows(0)("Nombre")
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' ValidarGuardar returns "0" when both fields have non-blank text; on "1" it has already
        ' shown a warning and set focus.
        If ValidarGuardar() = "0" Then
            Dim retorno As String = Guardar(Txt_Codigo.Text, Txt_Descripcion.Text)
            ' Guardar turns exceptions into their message text, so service errors and thrown
            ' errors both reach the MsgBox below.
            If retorno = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                MsgBox(retorno)
            End If
        End If
    End Sub

    Private Function ValidarGuardar()
        If Txt_Codigo.Text.Trim.Length = 0 Then
            MensajeLocal("El código no puede estar vacío", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()
            Return "1"
        ElseIf Txt_Descripcion.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar una descripcion o nombre", Globales.TipoMensaje.Advertencia)
            Txt_Descripcion.Focus()
            Return "1"
        Else
            Return "0"
        End If
    End Function

    Private Function Guardar(Codigo As String, Nombre As String) As String
        Try
            Return Globales.Ws.InsertOrUpdateTablaAdicional(IdAdicional, Codigo, Nombre, Globales.Usuario)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Puts the form back in new-entry mode: the code can be edited and delete is disabled until
    ''' another search loads a row.
    ''' </summary>
    Private Sub LimpiarControles()
        Datos.Clear()
        Txt_Codigo.Enabled = True
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Btn_Eliminar.Enabled = False
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim retorno As String = Eliminar(Txt_Codigo.Text)
        If retorno = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal("Error Eliminando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(retorno)
        End If
    End Sub

    Private Function Eliminar(Codigo As String) As String
        Dim DatosLoc As New DataSet
        Try
            ' The delete request is sent only when the service reports the code is not in use;
            ' otherwise this fixed text is shown as the error.
            If Globales.Ws.VerificarCodigoCampoAdicionalEnUso(IdAdicional, Codigo) Then
                Return "El Codigo no puede ser eliminado ya que se encuentra asignado ha uno o mas articulos"
            Else
                Return Globales.Ws.DeleteTablaAdicionalByCodigo(IdAdicional, Codigo)
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping here makes each message hide once, after the interval set by MensajeLocal.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show red for 10 seconds and successes green for 5; any other Tipo changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = System.Drawing.Color.White
                ' Stopping before setting the interval restarts the countdown, so a new message
                ' gets its full time even if an earlier one was still showing.
                Timer1.Stop()
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = System.Drawing.Color.White
                Timer1.Stop()
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub


End Class
