' Maintains sales channel records through the web service in KLKclass.Ws. On load, and after every
' clear, it asks the service for the next free code, so the form starts out ready to create a new
' channel. Saving checks the fields, sends code, description, the blocked flag and the user to one
' insert-or-update call, and writes an audit entry only when the service answers "0".
' AsignarCanalDeVenta fills the form from an existing code and turns on deletion. MensajeLocal
' shows a coloured banner, and Timer1 hides it again.
Imports KLKclass = BELRINIA.Globales

Public Class Frm_MaestroCanalesDeVenta
    ''' <summary>
    ''' Holds the last DataSet loaded by AsignarCanalDeVenta; only row 0 of its first table is ever
    ''' read.
    ''' </summary>
    Dim Ds_CanalDeVenta As DataSet

    ''' <summary>
    ''' F2, F3 and F4 call PerformClick, so these shortcuts run the same handlers and checks as
    ''' clicking the buttons.
    ''' </summary>
    Private Sub Frm_MaestroCanalesDeVenta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Busqueda.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Frm_MaestroCanalesDeVenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Correlativo()
    End Sub

    ''' <summary>
    ''' Puts the service's next code into Txt_Codigo, so saving without loading a record creates a
    ''' new channel.
    ''' </summary>
    Private Sub Correlativo()
        Txt_Codigo.Text = KLKclass.Ws.GetNextIdCanalDeVenta()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click

        ' Validation and saving both follow the convention that "0" means success and "1" means
        ' failure; ValidarGuardar has already shown its own warning when it returns "1".
        If ValidarGuardar() = "0" Then
            If Guardar() = "0" Then
                Me.MensajeLocal(KLKclass.msg_success, Globales.TipoMensaje.Exito)
                LimpiarCampos()
            Else
                Me.MensajeLocal("Error guardando el Canal de Venta", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the fields in order and warns only about the first empty one. For example, if both
    ''' fields are blank, only the code warning appears. There is no declared return type, so the
    ''' "0" or "1" string is returned as Object.
    ''' </summary>
    Private Function ValidarGuardar()

        If String.IsNullOrWhiteSpace(Txt_Codigo.Text) = True Then
            MensajeLocal("El Codigo no ha sido asignado", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        If String.IsNullOrWhiteSpace(Txt_Descripcion.Text) = True Then
            Me.MensajeLocal("Debe introducir la descripcion", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        Return "0"

    End Function

    ''' <summary>
    ''' The same service call covers both insert and update, so the code in Txt_Codigo decides which
    ''' one happens. An exception is shown in a MsgBox and mapped to "1", so the caller's error
    ''' banner also appears.
    ''' </summary>
    Private Function Guardar() As String

        Try
            Dim r As String = KLKclass.Ws.InsertarUpdateCanalDeVenta(Me.Txt_Codigo.Text, Txt_Descripcion.Text, Chk_Bloqueado.Checked, KLKclass.Usuario)

            If r = "0" Then
                KLKclass.CreateAuditoria(KLKclass.Usuario, Me.Text, "Registro/Actualizó Canal de Venta: " + Txt_Codigo.Text, DateTime.Now, "Creacion/Modificacion", KLKclass.Usuario)
                Return "0"
            Else
                Return "1"
            End If

        Catch ex As Exception
            MsgBox(String.Format("Error en Guardar {0}", ex.Message))
            Return "1"
        End Try

    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarCampos()
    End Sub

    ''' <summary>
    ''' Clearing also disables Eliminar, because no loaded record is left, and then fetches a fresh
    ''' code for the next new entry.
    ''' </summary>
    Private Sub LimpiarCampos()
        Txt_Codigo.Text = ""
        Txt_Descripcion.Text = ""
        Chk_Bloqueado.Checked = False
        Btn_Eliminar.Enabled = False
        Correlativo()
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim result As DialogResult
        ' Button2 makes No the default, so pressing Enter does not delete.
        result = MessageBox.Show("Esta acción borrará el canal seleccionado. ¿Desea continuar?", KLKclass.msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If result <> DialogResult.Yes Then Exit Sub


        If KLKclass.Ws.DeleteCanalDeVenta(Txt_Codigo.Text) = "0" Then
            KLKclass.CreateAuditoria(KLKclass.Usuario, Me.Text, "Elimino Canal de Venta: " + Txt_Codigo.Text, DateTime.Now, "Eliminar/Anular", KLKclass.Usuario)
            Me.MensajeLocal("Eliminado satisfactoriamente", Globales.TipoMensaje.Exito)
            Me.LimpiarCampos()
            Correlativo()
        Else
            Me.MensajeLocal("Error al Eliminar", Globales.TipoMensaje.Advertencia)
        End If

    End Sub

    ''' <summary>
    ''' Show opens the dialog without blocking, so this handler returns at once; Caso tells the
    ''' dialog what to search for.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim DialogoBusqueda = New Frm_Busqueda
        DialogoBusqueda.StartPosition = FormStartPosition.CenterScreen
        DialogoBusqueda.Caso = "CANAL_DE_VENTA"
        DialogoBusqueda.Text = "Buscar Canal de Venta"
        DialogoBusqueda.Lbl_Buscar.Text = "Codigo/Descripcion"
        DialogoBusqueda.Show()
        DialogoBusqueda.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Each column is null-checked, so a DBNull becomes an empty text or an unchecked box instead
    ''' of failing in CStr or CBool.
    ''' </summary>
    Public Sub AsignarCanalDeVenta(Codigo As String)

        Ds_CanalDeVenta = KLKclass.Ws.GetCanalDeVentaById(Codigo)

        If Ds_CanalDeVenta.Tables(0).Rows.Count > 0 Then

            If IsDBNull(Ds_CanalDeVenta.Tables(0).Rows(0)("Codigo")) Then
                Txt_Codigo.Text = ""
            Else
                Txt_Codigo.Text = CStr(Ds_CanalDeVenta.Tables(0).Rows(0)("Codigo"))
            End If

            If IsDBNull(Ds_CanalDeVenta.Tables(0).Rows(0)("Descripcion")) Then
                Txt_Descripcion.Text = ""
            Else
                Txt_Descripcion.Text = CStr(Ds_CanalDeVenta.Tables(0).Rows(0)("Descripcion"))
            End If

            If IsDBNull(Ds_CanalDeVenta.Tables(0).Rows(0)("Bloqueado")) Then
                Chk_Bloqueado.Checked = False
            Else
                Chk_Bloqueado.Checked = CBool(Ds_CanalDeVenta.Tables(0).Rows(0)("Bloqueado"))
            End If

            Txt_Descripcion.Focus()

            Btn_Eliminar.Enabled = True

        Else
            Txt_Descripcion.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Stopping inside the tick makes the timer fire once, so the banner hides after a single
    ''' interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)

        ' Any Tipo other than Advertencia or Exito shows nothing. Both cases show the text in
        ' white, on red or green, and arm Timer1 for 5000 ms.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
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
