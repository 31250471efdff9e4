' Maintains the entries of additional field 3 through web service calls, with a code and a
' description per entry. Searching opens a modal search form whose result comes back in the shared
' Globales.Ds_GBusqueda and is copied into Datos before being shown. Save and delete treat a
' service return of "0" as success and show any other string as the error text. Status text
' appears in a coloured panel that Timer1 hides again. Delete is enabled only after a search has
' loaded a record, and clearing the form disables it again.
Imports System.Data
Imports System.Data.SqlClient
Public Class Frm_MaestroCampoAdicional3
    Dim Datos As New DataSet
    ''' <summary>
    ''' Passed to every service call and to the search form to pick table 3.
    ''' </summary>
    Const IdAdicional As Integer = 3
    Dim InfoCampo As New ConfiguracionPOS.ConfigCamposAdicionales
    Private Sub Frm_MaestroCampoAdicional1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' If no configuration entry matches, InfoCampo is Nothing and the property access
            ' throws; the empty Catch lets the form open with its default title.
            InfoCampo = Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.CodigoCampo = "Adicional03").FirstOrDefault()
            If Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado) Then
                Me.Text = String.Format("Maestro {0}", InfoCampo.NombrePersonalizado)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Buscar.Click
        BuscarDatos()
        ' Only a search that yields rows fills the boxes and locks the code, so a later save
        ' updates that same code.
        If Datos.Tables(0).Rows.Count > 0 Then
            AsignarDatos()
            Txt_Codigo.Enabled = False
            Btn_Eliminar.Enabled = True
        End If
    End Sub

    Private Sub BuscarDatos()
        ' Datos is filled from the service first, so it still holds that result when the dialog
        ' returns no rows.
        Datos = Globales.Ws.GetTablaAdicionalSelectByCodigo(IdAdicional, "0x0x0x")
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen

        Busqueda.Caso = "ADICIONAL 3"
        Busqueda.IdAdicional = IdAdicional
        Busqueda.Text = String.Format("Buscar {0}", If(InfoCampo IsNot Nothing AndAlso Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado), InfoCampo.NombrePersonalizado, "Campo Adicional 3"))
        Busqueda.Lbl_Buscar.Text = "Codigo/Descripción"
        ' ShowDialog blocks until the search form closes, so the selection can be read right
        ' after.
        Busqueda.ShowDialog()
        Busqueda.Dispose()
        Dim Ds_aux As DataSet
        Ds_aux = Globales.Ds_GBusqueda
        If Ds_aux.Tables.Count > 0 Then
            If Ds_aux.Tables(0).Rows.Count > 0 Then
                ' The copy is needed because the Reset below empties the shared dataset that
                ' Ds_aux refers to.
                Datos = Ds_aux.Copy()
            End If
        End If
        ' Clearing the global result keeps the next search from seeing this selection.
        Ds_aux.Reset()
    End Sub

    Private Sub AsignarDatos()
        ' Only the first row is used, read from its Codigo and Nombre columns.
        Me.Txt_Codigo.Text = Datos.Tables(0).Rows(0)("Codigo")
        Me.Txt_Descripcion.Text = Datos.Tables(0).Rows(0)("Nombre")

    End Sub

    Private Sub Btn_Guardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Guardar.Click
        Dim Valido
        Valido = ValidarGuardar()
        If Valido = "0" Then
            Dim retorno As String
            retorno = Guardar(Me.Txt_Codigo.Text, Me.Txt_Descripcion.Text)

            If retorno = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                MsgBox(retorno)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns "0" when valid and "1" otherwise. It checks the code before the description, treats
    ''' whitespace-only as empty, and focuses the first failing box.
    ''' </summary>
    Private Function ValidarGuardar()

        If Me.Txt_Codigo.Text.Trim.Length = 0 Then
            MensajeLocal("El código no puede estar vacío", Globales.TipoMensaje.Advertencia)
            Me.Txt_Codigo.Focus()
            Return "1"
        ElseIf Me.Txt_Descripcion.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar una descripcion o nombre", Globales.TipoMensaje.Advertencia)
            Me.Txt_Descripcion.Focus()
            Return "1"
        Else
            Return "0"
        End If


    End Function

    Private Function Guardar(ByVal Codigo As String, ByVal Nombre As String) As String
        Try
            ' A thrown exception becomes its message, so the caller shows it just like a service
            ' error string.
            Guardar = Globales.Ws.InsertOrUpdateTablaAdicional(IdAdicional, Codigo, Nombre, Globales.Usuario)
        Catch ex As Exception
            Guardar = ex.Message
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub LimpiarControles()
        ' Clear removes the rows but keeps the tables, so Datos.Tables(0) still exists afterwards.
        Datos.Clear()
        Txt_Codigo.Enabled = True
        Me.Txt_Codigo.Text = ""
        Me.Txt_Descripcion.Text = ""
        Btn_Eliminar.Enabled = False
    End Sub

    Private Sub Btn_Eliminar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Eliminar.Click
        Dim Retorno As String
        Retorno = Eliminar(Me.Txt_Codigo.Text)
        If Retorno = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal("Error Eliminando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(Retorno)
        End If
    End Sub

    Private Function Eliminar(ByVal Codigo As String) As String
        Dim Datos As New DataSet
        Try

            ' A code that is in use is refused with a message and the delete call is never made.
            If Globales.Ws.VerificarCodigoCampoAdicionalEnUso(IdAdicional, Codigo) Then
                Return "El Codigo no puede ser eliminado ya que se encuentra asignado ha uno o mas articulos"
            End If

            Return Globales.Ws.DeleteTablaAdicionalByCodigo(IdAdicional, Codigo)

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        ' Stopping here makes each message a one-shot display.
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Red warnings stay for 10000 ms and green success messages for 5000 ms. Stopping before Start
    ''' restarts the countdown for a new message. Any other Tipo changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Stop()
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Stop()
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select

    End Sub


End Class
