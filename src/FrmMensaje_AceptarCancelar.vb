Public Class FrmMensaje_AceptarCancelar

    Private Shared IdBoton As Integer
    Shared nuevoMessageBox As FrmMensaje_AceptarCancelar

    ''' <summary>
    ''' Returns 1 (DialogResult.OK) for Aceptar and 2 (DialogResult.Cancel) for Cancelar, set by the
    ''' button handlers before the dialog is closed. Callers compare with either form.
    ''' </summary>
    Public Overloads Function Show(ByVal texto As String, ByVal MensajeEtiqueta As String) As Integer
        IdBoton = DialogResult.Cancel
        nuevoMessageBox = New FrmMensaje_AceptarCancelar
        nuevoMessageBox.LblMensaje.Text = texto
        nuevoMessageBox.Label2.Text = MensajeEtiqueta
        nuevoMessageBox.ShowDialog()

        Return IdBoton
    End Function

    Private Sub btn_aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        IdBoton = DialogResult.OK
        ' Closing the dialog ends ShowDialog so Show can return.
        nuevoMessageBox.Close()
    End Sub

    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancelar.Click
        IdBoton = DialogResult.Cancel
        nuevoMessageBox.Close()
    End Sub

    ''' <summary>
    ''' KeyPreview lets these keys reach the form even when a button has focus.
    ''' </summary>
    Private Sub FrmMensaje_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                BtnAceptar.PerformClick()
            Case Keys.Escape
                BtnCancelar.PerformClick()
        End Select
    End Sub

    Private Sub FrmMensaje_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Activate()
    End Sub

End Class
