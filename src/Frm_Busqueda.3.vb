Partial Public Class Frm_Busqueda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wired by the Handles clause; clicking Btn_Aceptar does nothing beyond calling pasar.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        pasar()
    End Sub

End Class
