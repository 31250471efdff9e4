''' <summary>
''' Maintains brands through the Ws service. On load, the code box is filled with the next number
''' from the service. Guardar creates a brand from the code and description, and Eliminar deletes
''' one only if no article uses it. The save and delete buttons treat a helper result of "0" as
''' success and "1" as failure. The search button copies the shared search result into ds_Marca and
''' fills the fields from its first row. ReiniciarFormulario clears that state and asks for a fresh
''' code, and every status message shows on a coloured panel that Timer1 later hides.
''' </summary>
Public Class frm_MaestroMarca

#Region "Variables locales"

    Private ds_Marca As New DataSet
    Private str_Marca As String

#End Region

    Private Sub frm_MaestroMarca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Txt_Codigo.Text = Correlativo()
    End Sub

#Region "Funciones y Procedimientos"

    Private Function Guardar(ByVal Codigo As String, ByVal Nombre As String) As String

        Dim Resultado As String

        Try
            ' Creation and modification dates are both set to today. Whatever string the service
            ' returns is passed back unchanged, and callers treat only "0" as saved.
            Resultado = Ws.CreateMarca(Codigo, Nombre, Date.Today, Date.Today, Usuario)

        Catch ex As Exception
            ' An exception becomes "1", which Btn_Guardar_Click reports as a failed save.
            Resultado = "1"
        End Try

        Return Resultado

    End Function

    Private Function Eliminar(ByVal Codigo As String, ByVal Nombre As String) As String

        Dim Resultado As String
        Dim ds_Aux As New DataSet

        Try
            'Aqui validar si la marca está en uso, antes de eliminar
            ds_Aux = Ws.GetListaArticuloByMarca(Codigo)

            ' Both counts are checked so that a result with no table, or an empty table, lets the
            ' delete go ahead instead of throwing.
            If ds_Aux.Tables.Count > 0 AndAlso ds_Aux.Tables(0).Rows.Count > 0 Then
                MensajeLocal("Ésta Marca se encuentra asiganda en uno o mas articulos y no puede ser eliminada", Globales.TipoMensaje.Advertencia)

                ' Returns "1" early, so DeleteMarcaByCodigo is never called for a brand that is in
                ' use.
                Resultado = "1"
                Return Resultado
            End If

            Resultado = Ws.DeleteMarcaByCodigo(Codigo)

        Catch ex As Exception
            MensajeLocal("El registro no fue eliminado debido a un inconveniente, cierre el formulario e intente de nuevo", Globales.TipoMensaje.Advertencia)
            Resultado = "1"
        End Try

        Return Resultado

    End Function

    Private Sub ReiniciarFormulario()

        Txt_Descripcion.Text = ""
        ds_Marca.Clear()
        str_Marca = ""

        Txt_Codigo.Text = Correlativo()

    End Sub

    Private Sub BuscarMarca()

        ' ds_Marca is reloaded from the service before the dialog opens. If the search returns no
        ' rows, btn_Codigo_Click then checks this set instead of an older selection.
        ds_Marca = Ws.GetMarcaByCodigo("0x0x0x")
        Dim Frm_BscMarca = New Frm_Busqueda
        Frm_BscMarca.StartPosition = FormStartPosition.CenterScreen
        Frm_BscMarca.Caso = "MARCA"
        Frm_BscMarca.Text = "Buscar Marca"
        Frm_BscMarca.Lbl_Buscar.Text = "Codigo/Descripción"
        Frm_BscMarca.ShowDialog()

        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ' The result is copied before Ds_GBusqueda is reset below. Keeping a reference instead
            ' would leave ds_Marca emptied by that reset.
            ds_Marca = Ds_GBusqueda.Copy
        End If

        ' The shared search set is emptied so the next search starts with no leftover rows.
        Ds_GBusqueda.Reset()

    End Sub

    Private Sub AsignarMarca()

        ' Reads only the first row, so the caller must first confirm the set has rows.
        Txt_Codigo.Text = ds_Marca.Tables(0).Rows(0).Item("Codigo")
        Txt_Descripcion.Text = ds_Marca.Tables(0).Rows(0).Item("Nombre")

        str_Marca = ds_Marca.Tables(0).Rows(0).Item("Nombre")

    End Sub

    Private Function Correlativo() As String
        Return Ws.GetNextMarcaNumber()
    End Function
#End Region

#Region "Mensaje de Pantalla"

    'Tipo 1 Error
    'Tipo 2 Satisfactorio

    Private Function ValidarGuardar()
        If Txt_Codigo.Text = "" Then
            MensajeLocal("El código no puede estar vacío", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()

            Return "0"
        ElseIf Txt_Descripcion.Text = "" Then
            MensajeLocal("Debe ingresar una descripcion o nombre de la marca", Globales.TipoMensaje.Advertencia)
            Txt_Descripcion.Focus()

            Return "0"
        End If

        'Completas las validaciones
        Return "1"
    End Function
#End Region

    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click

        ' The string result is compared with the number 1, so "1" means both fields are filled and
        ' "0" stops the save.
        If ValidarGuardar() = 1 Then
            Dim Resultado As String

            'Leer los datos y almacenarlos en la variable
            Resultado = Guardar(Txt_Codigo.Text, Txt_Descripcion.Text)

            If Resultado = "0" Then
                MensajeLocal("El registro se guardo correctamente", Globales.TipoMensaje.Exito)
                ReiniciarFormulario()
            Else
                MensajeLocal("El registro no fue agregado debido a un inconveniente, cierre el formulario e intente de nuevo", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub


    Private Sub Btn_Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click

        Dim Resultado As String
        Resultado = Eliminar(Txt_Codigo.Text, str_Marca)

        If Resultado = "0" Then
            MensajeLocal("El registro se Eliminó correctamente", Globales.TipoMensaje.Exito)
        End If

    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        ReiniciarFormulario()
    End Sub

    Private Sub btn_Codigo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Codigo.Click
        BuscarMarca()

        ' Relies on BuscarMarca leaving at least one table in ds_Marca; only a non-empty first
        ' table is shown.
        If ds_Marca.Tables(0).Rows.Count > 0 Then
            AsignarMarca()
        End If


    End Sub


#Region "Funciones XP"
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' Stopping the timer makes each message hide once rather than on every interval.
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Only the two listed message types show anything; any other value leaves the panel
        ' unchanged.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                ' Warnings stay visible for 10000 ms, twice as long as the 5000 ms used for
                ' success messages.
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

#End Region
End Class
