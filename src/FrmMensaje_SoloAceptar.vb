Public Class FrmMensaje_SoloAceptar

    Shared nuevoMessageBox As FrmMensaje_SoloAceptar

    ''' <summary>
    ''' Shows texto under the title MensajeEtiqueta in a fresh modal dialog and returns when it is
    ''' accepted; the instance it is called on is never displayed.
    ''' </summary>
    Public Overloads Sub Show(ByVal texto As String, ByVal MensajeEtiqueta As String)
        nuevoMessageBox = New FrmMensaje_SoloAceptar
        nuevoMessageBox.LblMensaje.Text = texto
        nuevoMessageBox.Label2.Text = MensajeEtiqueta
        nuevoMessageBox.ShowDialog()
    End Sub

    Private Sub btn_aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        ' Closing the dialog ends ShowDialog so Show can return.
        nuevoMessageBox.Close()
    End Sub

    ''' <summary>
    ''' KeyPreview lets these keys reach the form even when the button has focus.
    ''' </summary>
    Private Sub FrmMensaje_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2, Keys.Escape
                BtnAceptar.PerformClick()
        End Select
    End Sub

    Private Sub FrmMensaje_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Activate()
    End Sub

End Class
