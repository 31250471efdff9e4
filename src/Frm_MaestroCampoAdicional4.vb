''' <summary>
''' Maestro de Adicional 4 (AdicionalId = 4)
''' Personalizable desde Configuracion POS
''' </summary>
Public Class Frm_MaestroCampoAdicional4

    ''' <summary>
    ''' Holds the record being edited. BuscarDatos first fills it from the service call, then
    ''' replaces it with a copy of the search result only when that result has rows, so the row
    ''' check in Btn_Buscar_Click sees whichever set applied.
    ''' </summary>
    Private Datos As New DataSet

    ''' <summary>
    ''' This value is passed to every service call and to the search form, so this form reads and
    ''' writes only additional table 4.
    ''' </summary>
    Const IdAdicional As Integer = 4
    Private InfoCampo As New ConfiguracionPOS.ConfigCamposAdicionales

#Region "Eventos Controles"
    Private Sub Frm_MaestroCampoAdicional1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Obtener informacion de configuracion para personalizar nombre
            InfoCampo = Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.CodigoCampo = "Adicional04").FirstOrDefault()
            If InfoCampo Is Nothing Then InfoCampo = New ConfiguracionPOS.ConfigCamposAdicionales

            ' The caption changes only for a non-empty custom name; otherwise the designer title
            ' stays.
            If Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado) Then
                Me.Text = String.Format("Maestro {0}", InfoCampo.NombrePersonalizado)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        Call BuscarDatos()
        ' When a row was found, the first row is shown and the code box is locked, so saving and
        ' deleting act on the loaded code.
        If Datos.Tables(0).Rows.Count > 0 Then
            Call AsignarDatos()
            Me.Txt_Codigo.Enabled = False
            Me.Btn_Eliminar.Enabled = True
        End If
    End Sub

    Private Sub BuscarDatos()
        Datos = Globales.Ws.GetTablaAdicionalSelectByCodigo(IdAdicional, "0x0x0x")
        Dim FrmBusqueda As New Frm_Busqueda()
        FrmBusqueda.StartPosition = FormStartPosition.CenterScreen
        FrmBusqueda.Caso = "ADICIONAL 4"
        FrmBusqueda.IdAdicional = IdAdicional

        ' Personalizar titulo de busqueda
        FrmBusqueda.Text = String.Format("Buscar {0}", If(Not String.IsNullOrEmpty(InfoCampo.NombrePersonalizado), InfoCampo.NombrePersonalizado, "Campo Adicional 4"))

        FrmBusqueda.Lbl_Buscar.Text = "Codigo/Descripción"
        FrmBusqueda.ShowDialog()
        FrmBusqueda.Dispose()

        ' Frm_Busqueda reports its choice through the shared Globales.Ds_GBusqueda. A copy is
        ' taken only when a row came back, and the shared set is reset so the next search starts
        ' empty.
        If Globales.Ds_GBusqueda.Tables.Count > 0 Then
            If Globales.Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                Datos = Globales.Ds_GBusqueda.Copy()
            End If
        End If
        Globales.Ds_GBusqueda.Reset()
    End Sub

    Private Sub AsignarDatos()
        ' Only the first row is read, and it must have Codigo and Nombre columns.
        Me.Txt_Codigo.Text = Datos.Tables(0).Rows(0).Item("Codigo")
        Me.Txt_Descripcion.Text = Datos.Tables(0).Rows(0).Item("Nombre")
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' ValidarGuardar returns "0" when both fields have text after trimming and "1" otherwise.
        ' Guardar likewise uses "0" for success, and any other string it returns is shown as the
        ' error text.
        If ValidarGuardar() = "0" Then
            Dim Guardado As String = Guardar(Txt_Codigo.Text,
                                              Txt_Descripcion.Text)

            If Guardado = "0" Then
                MensajeLocal("El registro se guardo correctamente", Procesos.Mensaje.Tipos.Informacion)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Procesos.Mensaje.Tipos.Advertencia)
                MsgBox(Guardado)
            End If
        End If
    End Sub

    Private Function ValidarGuardar()
        ' The checks run in order, so with both fields blank only the code warning appears and
        ' focus goes to the code box.
        If Me.Txt_Codigo.Text.Trim.Length = 0 Then
            MensajeLocal("El código no puede estar vacío", Procesos.Mensaje.Tipos.Advertencia)
            Me.Txt_Codigo.Focus()
            Return "1"
        ElseIf Me.Txt_Descripcion.Text.Trim.Length = 0 Then
            MensajeLocal("Debe ingresar una descripcion o nombre", Procesos.Mensaje.Tipos.Advertencia)
            Me.Txt_Descripcion.Focus()
            Return "1"
        End If
        Return "0"
    End Function

    Private Function Guardar(ByVal Codigo As String,
                            ByVal Nombre As String) As String
        Try
            ' Assigning to the function name sets the return value. If the call throws, the
            ' exception message is returned instead and the caller shows it with MsgBox.
            Guardar = Globales.Ws.InsertOrUpdateTablaAdicional(IdAdicional,
                                                                Codigo,
                                                                Nombre,
                                                                Globales.Usuario)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub LimpiarControles()
        ' Resets the form for a new entry: the code is editable and empty, and delete is disabled
        ' until a search loads a record.
        Datos.Clear()
        Me.Txt_Codigo.Enabled = True
        Me.Txt_Codigo.Text = ""
        Me.Txt_Descripcion.Text = ""
        Me.Btn_Eliminar.Enabled = False
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim Resultado As String
        Resultado = Eliminar(Txt_Codigo.Text)
        If Resultado = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Procesos.Mensaje.Tipos.Informacion)
            LimpiarControles()
        Else
            MensajeLocal("Error Eliminando datos", Procesos.Mensaje.Tipos.Advertencia)
            MsgBox(Resultado)
        End If
    End Sub

    Private Function Eliminar(ByVal Codigo As String) As String
        Dim Datos As New DataSet

        Try
            ' Verificar si el código está siendo usado por algún artículo
            If Globales.Ws.VerificarCodigoCampoAdicionalEnUso(IdAdicional, Codigo) Then
                Return "El Codigo no puede ser eliminado ya que se encuentra asignado ha uno o mas articulos"
            End If

            Eliminar = Globales.Ws.DeleteTablaAdicionalByCodigo(IdAdicional, Codigo)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Hides the banner once the interval set by MensajeLocal elapses, and stops the timer so it
    ''' fires only once per message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Warnings show on red for 10000 ms and information on green for 5000 ms. Any other Tipo
        ' value leaves the banner and timer untouched.
        Select Case Tipo
            Case Procesos.Mensaje.Tipos.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Procesos.Mensaje.Tipos.Informacion
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
#End Region
End Class
