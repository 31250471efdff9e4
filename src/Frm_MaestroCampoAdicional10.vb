''' <summary>
''' Maintains the entries of additional field 10 through the web service in Globales.Ws: the user
''' picks an existing code in a search dialog, edits its description and saves it, or deletes it, or
''' types a new code and saves it. The Datos dataset carries the chosen row from BuscarDatos to
''' AsignarDatos, and LimpiarControles clears it and puts the form back into new-entry mode. The
''' save and delete paths treat the string "0" as success and any other string as error text to
''' show. MensajeLocal shows a coloured banner, and Timer1 hides it after a delay.
''' </summary>
Public Class Frm_MaestroCampoAdicional10

    Dim Datos As New DataSet
    Const IdAdicional As Integer = 10
    Dim InfoCampo As New ConfiguracionPOS.ConfigCamposAdicionales

    Private Sub Frm_MaestroCampoAdicional1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Finds the configuration entry whose code is "Adicional10". If there is none,
            ' FirstOrDefault gives Nothing and reading its name throws, which the empty Catch
            ' absorbs, so the form keeps its default title.
            InfoCampo = Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.CodigoCampo = "Adicional10").FirstOrDefault()
            If Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado) Then
                Me.Text = String.Format("Maestro {0}", InfoCampo.NombrePersonalizado)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        BuscarDatos()
        ' Tables(0) assumes BuscarDatos left at least one table in Datos. After a row is loaded,
        ' the code box is locked so that a save acts on the chosen code.
        If Datos.Tables(0).Rows.Count > 0 Then
            AsignarDatos()
            Txt_Codigo.Enabled = False
            Btn_Eliminar.Enabled = True
        End If
    End Sub

    Private Sub BuscarDatos()

        ' Datos is filled from the service before the dialog opens, so it still holds this result
        ' if the dialog returns nothing.
        Datos = Globales.Ws.GetTablaAdicionalSelectByCodigo(IdAdicional, "0x0x0x")

        Dim Buscar As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "ADICIONAL 10",
            .IdAdicional = IdAdicional,
            .Text = String.Format("Buscar {0}", If(InfoCampo IsNot Nothing AndAlso Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado), InfoCampo.NombrePersonalizado, "Campo Adicional 10"))
        }
        Buscar.Lbl_Buscar.Text = "Codigo/Descripción"
        Buscar.ShowDialog()
        Buscar.Dispose()

        ' The dialog returns its choice through the shared Globales.Ds_GBusqueda. That dataset is
        ' copied only when it has a row, and it is reset afterwards so a later search cannot see
        ' stale results.
        If Globales.Ds_GBusqueda.Tables.Count > 0 Then
            If Globales.Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                Datos = Globales.Ds_GBusqueda.Copy()
            End If
        End If

        Globales.Ds_GBusqueda.Reset()

    End Sub

    Private Sub AsignarDatos()
        ' Only the first row is used, and it must have the columns Codigo and Nombre.
        Txt_Codigo.Text = Datos.Tables(0).Rows(0)("Codigo")
        Txt_Descripcion.Text = Datos.Tables(0).Rows(0)("Nombre")
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' ValidarGuardar checks the code before the description. On the first empty box it shows a
        ' warning, focuses that box and returns "1".
        If ValidarGuardar() = "0" Then
            Dim Guarda = Guardar(Txt_Codigo.Text, Txt_Descripcion.Text)
            If Guarda = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                ' Shows the full text from Guardar, which is either the service's reply or an
                ' exception message.
                MsgBox(Guarda)
            End If
        End If
    End Sub

    Private Function ValidarGuardar()
        If Txt_Codigo.Text.Trim.Length = 0 Then
            MensajeLocal("El código no puede estar vacío", Globales.TipoMensaje.Advertencia) : Txt_Codigo.Focus() : Return "1"
        ElseIf Txt_Descripcion.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar una descripcion o nombre", Globales.TipoMensaje.Advertencia) : Txt_Descripcion.Focus() : Return "1"
        End If
        Return "0"
    End Function

    ''' <summary>
    ''' Passes on the service's reply unchanged, or the exception message if the call throws. Either
    ''' way the caller compares the result against "0".
    ''' </summary>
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

    Private Sub LimpiarControles()
        Datos.Clear()
        Txt_Codigo.Enabled = True
        Txt_Codigo.Text = "" : Txt_Descripcion.Text = ""
        Btn_Eliminar.Enabled = False
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim Res As String = Eliminar(Txt_Codigo.Text)
        If Res = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal("Error Eliminando datos", Globales.TipoMensaje.Advertencia)
            MsgBox(Res)
        End If
    End Sub

    Private Function Eliminar(Codigo As String) As String
        Dim Lista As New DataSet
        Try

            ' The in-use check runs first. A code that is assigned to articles is refused with a
            ' message that is not "0", so the click handler reports it as an error.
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
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Tipo is matched against Globales.TipoMensaje. Warnings show in red for 10 seconds and
    ''' successes in green for 5 seconds, and any other value shows nothing. Timer1_Tick hides the
    ''' banner and stops the timer at its first tick.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub


End Class
