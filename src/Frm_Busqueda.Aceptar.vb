Partial Public Class Frm_Busqueda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wired by the Handles clause; clicking Btn_Aceptar does nothing beyond calling pasar.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        ' Mono's check-box cell raises no CurrentCellDirtyStateChanged, so the last tick is committed here.
        Grd_Busqueda.EndEdit()
        pasar()
    End Sub

End Class
