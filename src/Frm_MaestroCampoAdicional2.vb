' Maintains the records of one code/name table, fixed to IdAdicional 2, through the web service in
' Globales.Ws. A search fills Datos through BuscarDatos, and AsignarDatos then copies its first
' row into the text boxes and locks the code. Save and delete read a service reply of "0" as
' success and show any other text as the error. MensajeLocal shows a colored banner, and Timer1
' hides it later.
Imports InterconectadosLib.ResponseWS
Imports Newtonsoft.Json
Public Class Frm_MaestroCampoAdicional2

    ''' <summary>
    ''' Shared search result: AsignarDatos reads the first row of its first table, BuscarDatos
    ''' replaces it, and LimpiarControles clears it.
    ''' </summary>
    Dim Datos As New DataSet
    Private Const IdAdicional As Integer = 2 ' Adicional Numero 2
    Private InfoCampo As New ConfiguracionPOS.ConfigCamposAdicionales

    Private Sub Frm_MaestroCampoAdicional1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Obtenemos la configuraciòn de este campo para cambiar el titulo del window si es configurado con otro nombre.
            InfoCampo = If(Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.CodigoCampo = "Adicional02").FirstOrDefault(), New ConfiguracionPOS.ConfigCamposAdicionales)

            ' Validar si tiene un nombre personalizado, si es diferente de vacio entonces cambiamos el titulo del formulario por el nombre personalizado
            If Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado) Then
                Me.Text = $"Maestro {InfoCampo.NombrePersonalizado}"
            End If
        Catch ex As Exception

        End Try

    End Sub


    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        BuscarDatos()
        ' Datos here is whatever BuscarDatos left: either the direct service result or a copy of
        ' the rows picked in the search dialog.
        If Datos.Tables(0).Rows.Count > 0 Then
            AsignarDatos()
            Txt_Codigo.Enabled = False
            Btn_Eliminar.Enabled = True
        End If
    End Sub

    Private Sub BuscarDatos()
        ' This service result stays in Datos only when the search dialog produces no rows.
        Datos = Globales.Ws.GetTablaAdicionalSelectByCodigo(IdAdicional, $"0x0x0x")
        Dim DatosBusqueda As New Frm_Busqueda
        DatosBusqueda.StartPosition = FormStartPosition.CenterScreen
        DatosBusqueda.Caso = "ADICIONAL 2"
        DatosBusqueda.IdAdicional = IdAdicional
        ' Verificamos si tiene un nombre personalizado, si es diferente de vacio para asignarle al formulario el nuevo nombre
        DatosBusqueda.Text = $"Buscar {If(Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado), InfoCampo.NombrePersonalizado, "Campo Adicional 2")}"
        DatosBusqueda.Lbl_Buscar.Text = "Codigo/Descripción"
        DatosBusqueda.ShowDialog()
        DatosBusqueda.Dispose()
        ' The selection is read from the shared Globales.Ds_GBusqueda once the dialog closes. It
        ' is copied only when it holds at least one row, and the shared set is reset afterwards so
        ' a later search cannot pick up stale rows.
        If Globales.Ds_GBusqueda.Tables.Count > 0 Then
            If Globales.Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                Datos = Globales.Ds_GBusqueda.Copy
            End If
        End If
        Globales.Ds_GBusqueda.Reset()
    End Sub

    Private Sub AsignarDatos()
        ' Reads the columns "Codigo" and "Nombre" of row 0 only; other rows in the table are
        ' ignored.
        Txt_Codigo.Text = Datos.Tables(0).Rows(0)("Codigo")
        Txt_Descripcion.Text = Datos.Tables(0).Rows(0)("Nombre")
    End Sub


    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Dim result As String = ""

        ' ValidarGuardar returns "1" for the first blank field after focusing it, and "0" when
        ' both fields have text. Because of Trim, a field with only spaces counts as blank.
        If ValidarGuardar() = "0" Then
            result = Guardar(Txt_Codigo.Text, Txt_Descripcion.Text)
            If result = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                ' result holds either the service reply or an exception message, and it is shown
                ' unchanged.
                MsgBox(result)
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
        End If

        Return "0"
    End Function

    Private Function Guardar(Codigo As String, Nombre As String) As String
        Try
            ' The same call inserts or updates, so saving an existing code overwrites its name.
            ' The caller treats "0" as success.
            Return Globales.Ws.InsertOrUpdateTablaAdicional(IdAdicional, Codigo, Nombre, Globales.Usuario)

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub LimpiarControles()
        ' Returns the form to its search-ready state: the code is editable again, and delete stays
        ' disabled until another record is loaded.
        Datos.Clear()
        Txt_Codigo.Enabled = True
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Btn_Eliminar.Enabled = False
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim TableResult As String = Eliminar(Txt_Codigo.Text)
        If TableResult = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal("Error Eliminando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(TableResult)
        End If
    End Sub

    Private Function Eliminar(Codigo As String) As String
        Dim Manejador As New DataSet
        Try
            ' A code still in use returns a message instead of "0", so the click handler shows it
            ' as an error and keeps the fields.
            If Globales.Ws.VerificarCodigoCampoAdicionalEnUso(IdAdicional, Codigo) Then
                Return "El Codigo no puede ser eliminado ya que se encuentra asignado ha uno o mas articulos"
            End If
            Return Globales.Ws.DeleteTablaAdicionalByCodigo(IdAdicional, Codigo)

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function


    ''' <summary>
    ''' Hides the banner on the first tick and stops the timer, so it fires once per message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Tipo is matched against Globales.TipoMensaje values, and any other value shows nothing.
    ''' Warnings stay red for 10000 ms and successes green for 5000 ms. Calling Start again restarts
    ''' the countdown for the newest message.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, Tipo As Integer)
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
