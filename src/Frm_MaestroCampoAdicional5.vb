' Maintains the entries of additional field number 5 through a web service: a search dialog loads
' an existing code into the form, and the form can save it or delete it. Datos holds the current
' search result. Btn_Buscar locks the code box and enables Eliminar only when that result has
' rows, so saving after a search edits the same code. LimpiarControles returns the form to
' new-entry mode after save, delete or cancel. MensajeLocal and Timer1 together show a coloured
' banner that hides itself.
Imports ConfiguracionPOS
Public Class Frm_MaestroCampoAdicional5

    Dim Datos As New System.Data.DataSet

    Const IdAdicional As Integer = 5
    Dim InfoCampo As New ConfiguracionPOS.ConfigCamposAdicionales

    Private Sub Frm_MaestroCampoAdicional1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' When no entry matches, InfoCampo is Nothing, the property access below fails inside
            ' the Try, and the default title stays; BuscarDatos checks for Nothing before using
            ' it.
            InfoCampo = Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.CodigoCampo = "Adicional05").FirstOrDefault()

            If Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado) Then
                Me.Text = $"Maestro {InfoCampo.NombrePersonalizado}"
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        BuscarDatos()
        ' Datos comes either from the web service or from the dialog's copy, and the code assumes
        ' it has a first table.
        If Datos.Tables(0).Rows.Count > 0 Then
            AsignarDatos()
            Txt_Codigo.Enabled = False
            Btn_Eliminar.Enabled = True
        End If
    End Sub

    Private Sub BuscarDatos()

        ' This preloaded result is kept only if the dialog leaves Globales.Ds_GBusqueda without
        ' rows.
        Datos = Globales.Ws.GetTablaAdicionalSelectByCodigo(IdAdicional, "0x0x0x")

        Dim buscar As New Frm_Busqueda

        buscar.StartPosition = FormStartPosition.CenterScreen
        buscar.Caso = "ADICIONAL 5"
        buscar.IdAdicional = IdAdicional
        buscar.Text = $"Buscar {If(InfoCampo IsNot Nothing AndAlso Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado), InfoCampo.NombrePersonalizado, "Campo Adicional 5")}"
        buscar.Lbl_Buscar.Text = "Codigo/Descripción"
        buscar.ShowDialog()
        buscar.Dispose()

        If Globales.Ds_GBusqueda.Tables.Count > 0 Then
            If Globales.Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' Copy is required because the shared dataset is reset on the next line, which
                ' would otherwise empty Datos too.
                Datos = Globales.Ds_GBusqueda.Copy
            End If
        End If
        ' Resetting the shared dataset means a later search never sees rows from this one.
        Globales.Ds_GBusqueda.Reset()
    End Sub

    Private Sub AsignarDatos()
        ' Only the first row is used, through its Codigo and Nombre columns.
        Txt_Codigo.Text = Datos.Tables(0).Rows(0)("Codigo")
        Txt_Descripcion.Text = Datos.Tables(0).Rows(0)("Nombre")
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click

        ' ValidarGuardar returns the string "0" when both boxes hold non-blank text and "1" after
        ' the first failure, with focus moved to that box.
        If ValidarGuardar() = "0" Then

            Dim Resp As String = Guardar(Txt_Codigo.Text, Txt_Descripcion.Text)
            ' The service returns "0" on success; any other text, including an exception message
            ' from Guardar, is shown raw in MsgBox.
            If Resp = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                MsgBox(Resp)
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
    Private Function Guardar(ByVal Codigo As String, ByVal Nombre As String) As String
        Dim Resp As String
        Try

            ' Insert or update keyed by Codigo, so saving an existing code overwrites its name.
            Resp = Globales.Ws.InsertOrUpdateTablaAdicional(IdAdicional, Codigo, Nombre, Globales.Usuario)

        Catch ex As Exception
            Resp = ex.Message
        End Try

        Return Resp
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click

        LimpiarControles()

    End Sub
    Private Sub LimpiarControles()
        ' Clear removes rows but keeps the tables, so Datos.Tables(0) still exists afterwards.
        Datos.Clear()
        Txt_Codigo.Enabled = True
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Btn_Eliminar.Enabled = False
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim Resp_ As String = Eliminar(Txt_Codigo.Text)
        If Resp_ = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal("Error Eliminando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(Resp_)
        End If
    End Sub

    Private Function Eliminar(ByVal Codigo As String) As String
        Dim Tabla As New System.Data.DataSet

        Try

            Dim ExisteRef = Globales.Ws.VerificarCodigoCampoAdicionalEnUso(IdAdicional, Codigo)

            ' The usage check runs before the delete, and its message is not "0", so the click
            ' handler reports it as an error.
            If ExisteRef Then
                Return "El Codigo no puede ser eliminado ya que se encuentra asignado ha uno o mas articulos"
            End If
            Return Globales.Ws.DeleteTablaAdicionalByCodigo(IdAdicional, Codigo)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Hides the banner once the interval set by MensajeLocal has elapsed.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        ' Warnings stay 10000 ms and successes 5000 ms. Stopping before Start restarts the
        ' countdown, so a newer message gets its full time. Any other Tipo value shows nothing.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Este es el caso que se devuelve en caso de error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Stop()
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Este es el caso que se devuelve en caso de que se procese con exito el Proceso y se desea enviar un Mensaje Personalizado
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Stop()
                Timer1.Interval = 5000
                Timer1.Start()

        End Select

    End Sub

End Class
