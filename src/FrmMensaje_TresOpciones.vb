''' <summary>
''' Shows a modal prompt with three choices and returns the button that was pressed as a number.
''' Show creates a new instance and keeps it in a shared field. It fills the instance's two labels,
''' presets the shared result to 3 and then blocks in ShowDialog. Each button handler writes the
''' shared result and disposes that instance, which ends the dialog so Show can return the value.
''' F2, F3 and Escape run the same handlers as the Si, No and Cancelar buttons.
''' </summary>
Public Class FrmMensaje_TresOpciones

    Private Shared IdBoton As Integer
    Shared nuevoMessageBox As FrmMensaje_TresOpciones

    ''' <summary>
    ''' Returns 1 for Si, 2 for No and 3 for Cancelar, set by the button handlers before the dialog
    ''' is disposed. Closing without a button returns 3.
    ''' </summary>
    Public Overloads Function Show(ByVal texto As String, ByVal MensajeEtiqueta As String) As Integer
        nuevoMessageBox = New FrmMensaje_TresOpciones
        nuevoMessageBox.LblMensaje.Text = texto
        nuevoMessageBox.Label2.Text = MensajeEtiqueta
        IdBoton = 3
        nuevoMessageBox.ShowDialog()

        Return IdBoton
    End Function

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        IdBoton = 3
        ' The handlers dispose the shared instance rather than Me, which is the same form because
        ' Show only displays that instance.
        nuevoMessageBox.Dispose()
    End Sub

    Private Sub btn_procesar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSi.Click
        IdBoton = 1
        nuevoMessageBox.Dispose()
    End Sub

    Private Sub FrmMensaje_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                BtnSi.PerformClick()
                Exit Select
            Case Keys.F3
                BtnNo.PerformClick()
                Exit Select
            Case Keys.Escape
                BtnCancelar.PerformClick()
                Exit Select
        End Select

    End Sub

    Private Sub FrmMensaje_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Activate()
    End Sub

    Private Sub BtnNo_Click(sender As Object, e As EventArgs) Handles BtnNo.Click
        IdBoton = 2
        nuevoMessageBox.Dispose()
    End Sub

End Class
