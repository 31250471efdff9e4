''' <summary>
''' Maintains the entries of additional-field table 1. The user searches through a modal dialog, the
''' chosen row fills the code and description boxes, and the record is then saved (insert or update)
''' or deleted through the Ws service. Datos holds the current row set, shared by searching, display
''' and clearing. The search dialog returns its result through the shared Ds_GBusqueda, which this
''' form copies and then resets. Service calls return "0" on success, and any other string is shown
''' to the user as error text, while MensajeLocal shows a coloured banner that Timer1 later hides.
''' </summary>
Public Class Frm_MaestroCampoAdicional1
    Dim Datos As New DataSet
    ''' <summary>
    ''' Passed to every service call and to the search dialog, so this form only touches table 1.
    ''' </summary>
    Const IdAdicional As Integer = 1
    Dim InfoCampo As New ConfiguracionPOS.ConfigCamposAdicionales

    Private Sub Frm_MaestroCampoAdicional1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' If no "Adicional01" entry exists, InfoCampo becomes Nothing and the next line
            ' throws; the empty Catch keeps the default title, and BuscarDatos checks for Nothing
            ' before using it.
            InfoCampo = Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.CodigoCampo = "Adicional01").FirstOrDefault()
            If Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado) Then
                Me.Text = $"Maestro {InfoCampo.NombrePersonalizado}"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        BuscarDatos()
        ' The record is loaded only when a row came back. Locking the code box then keeps a later
        ' save aimed at the same code.
        If Datos.Tables(0).Rows.Count > 0 Then
            AsignarDatos()
            Txt_Codigo.Enabled = False
            Btn_Eliminar.Enabled = True
        End If
    End Sub

    Private Sub BuscarDatos()
        ' Datos is filled before the dialog opens, so if the dialog returns no rows this query
        ' result is what Btn_Buscar_Click checks.
        Datos = Ws.GetTablaAdicionalSelectByCodigo(IdAdicional, "0x0x0x")
        Dim ModalBusqueda As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "ADICIONAL 1",
            .IdAdicional = IdAdicional,
            .Text = $"Buscar {If(InfoCampo IsNot Nothing AndAlso Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado), InfoCampo.NombrePersonalizado, "Campo Adicional 1")}"
        }
        ModalBusqueda.Lbl_Buscar.Text = "Codigo/Descripción"
        ModalBusqueda.ShowDialog()
        ModalBusqueda.Dispose()

        ' The copy is taken before Reset so the shared set can be cleared for the next search
        ' without emptying Datos.
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                Datos = Ds_GBusqueda.Copy
            End If
        End If
        Ds_GBusqueda.Reset()
    End Sub
    Private Sub AsignarDatos()
        ' Reads only the first row, which must have Codigo and Nombre columns.
        Txt_Codigo.Text = Datos.Tables(0).Rows(0).Item("Codigo")
        Txt_Descripcion.Text = Datos.Tables(0).Rows(0).Item("Nombre")
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' ValidarGuardar returns "1" after warning and focusing the first empty box, otherwise
        ' "0".
        If ValidarGuardar() = "0" Then
            Dim Respuesta As String = ""
            Respuesta = Guardar(Txt_Codigo.Text, Txt_Descripcion.Text)
            If Respuesta = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                MsgBox(Respuesta)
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
            ' Exceptions become their message text, so the caller handles them like any non-"0"
            ' service reply.
            Return Ws.InsertOrUpdateTablaAdicional(IdAdicional, Codigo, Nombre, Globales.Usuario)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
    Private Sub LimpiarControles()
        ' Clearing Datos and re-enabling the code box returns the form to entry of a new record.
        Datos.Clear()
        Txt_Codigo.Enabled = True
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Btn_Eliminar.Enabled = False
    End Sub
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim Respuesta As String = ""
        Respuesta = Eliminar(Txt_Codigo.Text)
        If Respuesta = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal("Error Eliminando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(Respuesta)
        End If
    End Sub
    Private Function Eliminar(Codigo As String) As String
        Dim Ds As New DataSet
        Try
            ' A code still assigned to items is refused, and the refusal text goes back as an
            ' error reply.
            If Ws.VerificarCodigoCampoAdicionalEnUso(IdAdicional, Codigo) Then
                Return "El Codigo no puede ser eliminado ya que se encuentra asignado ha uno o mas articulos"
            End If
            Return Ws.DeleteTablaAdicionalByCodigo(IdAdicional, Codigo)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Hides the banner after one interval and stops, so each message fires once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Errors stay 10 seconds and successes 5. Stopping before setting Interval restarts the
    ''' countdown when a new message replaces a visible one. Any other Tipo does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia  'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Stop()
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito  'Mesanje de Advertencia / Guardado
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Stop()
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select

    End Sub
End Class
