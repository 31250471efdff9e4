''' <summary>
''' A department maintenance form that creates, renames and deletes departments through the Ws
''' service object. On load the code box gets the next department number from the service. Picking a
''' department in the search dialog fills both boxes and keeps the loaded description in
''' str_Departamento, and that field decides whether Guardar inserts or renames. ReiniciarFormulario
''' clears this state and fetches a fresh code after a successful save, after every delete attempt
''' and on cancel. Results are shown in the Mensaje panel, which Timer1 hides again.
''' </summary>
Public Class Frm_MaestroDepartamento
    ''' <summary>
    ''' Holds the department chosen in the search; only the first row of its first table is read.
    ''' </summary>
    Private ds_Departamento As New DataSet
    ''' <summary>
    ''' Description as it was loaded from the search. It is empty while the form holds a new
    ''' department.
    ''' </summary>
    Private str_Departamento As String

    Private Sub frm_MaestroDepartamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Txt_Codigo.Text = Correlativo()
    End Sub
    ''' <summary>
    ''' Returns the service's result string, where "0" means success to the click handler. Any
    ''' exception becomes "1", so the caller shows the failure message.
    ''' </summary>
    Private Function Guardar(ByVal CodDepartamento As String, ByVal Descripcion As String) As String
        Try
            Dim str_Resultado As String
            ' No name loaded by the search means a new department. If its code was taken meanwhile
            ' by another department, it is saved under the next free code instead of overwriting it.
            ' Otherwise the code came from the search, so the save is a rename of an existing department.
            If String.IsNullOrEmpty(str_Departamento) Then
                Dim ds_Existe As DataSet = Ws.GetDepartamentoSelect(CodDepartamento)
                If ds_Existe.Tables.Count > 0 AndAlso ds_Existe.Tables(0).Rows.Count > 0 Then CodDepartamento = Correlativo()
                str_Resultado = Ws.CreateUpdateDepartamento(CodDepartamento, Descripcion, Date.Today, Date.Today, Usuario)
            Else
                str_Resultado = Ws.CreateUpdateDepartamento(CodDepartamento, Descripcion, Date.Today, Date.Today, Usuario)
                If str_Resultado = "0" Then
                    ' On a rename, the old description and the new one are sent so records holding
                    ' the old name are updated. This result replaces the first one, so the save
                    ' counts as successful only when both calls return "0".
                    str_Resultado = Ws.UpdateDepartamentoEnNORVALOR_SAP_ARTICULO(str_Departamento, Descripcion)
                End If
            End If
            Guardar = str_Resultado
        Catch ex As Exception
            Guardar = "1"
        End Try
    End Function
    ''' <summary>
    ''' Returns "-1" when the service lists any article for the code, or on an exception. Otherwise
    ''' it returns whatever the delete call returns.
    ''' </summary>
    Private Function Eliminar(ByVal CodDepartamento As String, ByVal Departamento As String) As String
        Dim dsArticulo As New DataSet()
        Try
            dsArticulo = Ws.GetListaArticuloByDepartamento(CodDepartamento)
            If dsArticulo.Tables.Count > 0 AndAlso dsArticulo.Tables(0).Rows.Count > 0 Then
                MensajeLocal("Éste departamento ya ha tenido trasacciones y no puede ser borrado", Globales.TipoMensaje.Advertencia)
                Return "-1"
            End If
            Return Ws.DeleteDepartamento(CodDepartamento)
        Catch ex As Exception
            Return "-1"
        End Try
    End Function
    Private Sub ReiniciarFormulario()
        Me.Txt_Descripcion.Text = ""
        Me.ds_Departamento.Clear()
        str_Departamento = ""
        Txt_Codigo.Text = Correlativo()
    End Sub

    Private Sub BuscarDepartamento()
        ' This service result stays in place unless the dialog leaves rows in the shared
        ' Ds_GBusqueda.
        Me.ds_Departamento = Ws.GetDepartamentoSelect("0x0x0x")
        Dim f As New Frm_Busqueda
        f.StartPosition = FormStartPosition.CenterScreen
        f.Caso = "DEPARTAMENTO"
        f.Text = "Buscar Departamento"
        f.Lbl_Buscar.Text = "Codigo/Descripción"
        f.ShowDialog()
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' A copy is taken because Ds_GBusqueda is reset just below.
                Me.ds_Departamento = Ds_GBusqueda.Copy
            End If
        End If

        ' Clears the shared search result so a later search does not see these rows.
        Ds_GBusqueda.Reset()
    End Sub
    Private Sub AsignarDepartamento()
        If ds_Departamento.Tables.Count > 0 Then
            If ds_Departamento.Tables(0).Rows.Count > 0 Then
                Me.Txt_Codigo.Text = ds_Departamento.Tables(0).Rows(0).Item("CodDepartamento")
                Me.Txt_Descripcion.Text = ds_Departamento.Tables(0).Rows(0).Item("Descripcion")

                ' Storing the loaded name switches Guardar to the rename path.
                str_Departamento = ds_Departamento.Tables(0).Rows(0).Item("Descripcion")
            End If
        End If
    End Sub
    Private Function Correlativo() As String
        Correlativo = Ws.GetNextDepartamentoNumber
    End Function
    ''' <summary>
    ''' Returns "1" only when both boxes have text. The click handler compares the result with the
    ''' number 1 and relies on implicit conversion.
    ''' </summary>
    Private Function ValidarGuardar()
        If Me.Txt_Codigo.Text = "" Then
            MensajeLocal("El codigo no puede estar vacío", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()
            Return "0"
        ElseIf Me.Txt_Descripcion.Text = "" Then
            MensajeLocal("Debe ingresar una descripcion o nombre del departamento", Globales.TipoMensaje.Advertencia)
            Txt_Descripcion.Focus()
            Return "0"
        End If
        Return "1"
    End Function
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Warnings are shown in red for 10 seconds and successes in green for 5 seconds. Other Tipo
    ''' values show nothing. Timer1_Tick hides the panel and stops the timer.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        'Para mostrar noticia o error en el formualrio
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    Private Sub btn_Codigo_Click(sender As Object, e As EventArgs) Handles btn_Codigo.Click
        BuscarDepartamento()
        ' The form is filled only when the search produced at least one row.
        If ds_Departamento.Tables(0).Rows.Count > 0 Then
            AsignarDepartamento()
        End If
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If ValidarGuardar() = 1 Then
            If Guardar(Txt_Codigo.Text, Txt_Descripcion.Text) = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                ReiniciarFormulario()
            Else
                MensajeLocal("El registro no fue agregado debido a un inconveniente, cierre el formulario e intente de nuevo", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        If Eliminar(Txt_Codigo.Text, str_Departamento) = "0" Then
            MensajeLocal("El registro se ha eliminado correctamente", Globales.TipoMensaje.Exito)
        Else
            MensajeLocal("El registro no fue eliminado debido a un inconveniente, cierre el formulario e intente de nuevo", Globales.TipoMensaje.Advertencia)
        End If
        ' The form resets whether or not the delete succeeded, so it goes back to a new department
        ' with a fresh code.
        ReiniciarFormulario()
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ReiniciarFormulario()
    End Sub
End Class
