' Debounces the filter box: each text change restarts the timer, so Buscar runs only after typing
' pauses. Cancel clears the filter, which restarts the same countdown, and returns focus to the
' box.
Partial Public Class Frm_Busqueda
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_Filtro As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TimerSearch As System.Windows.Forms.Timer

    Private Sub Btn_Cancelar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Cancelar.Click


        Txt_Filtro.Text = ""
        Txt_Filtro.Focus()

    End Sub

 
    Private Sub txt_Buscar_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged
        ' Stopping before starting resets the countdown, so every keystroke pushes the search
        ' back.
        TimerSearch.Stop()
        TimerSearch.Start()

    End Sub

    Private Sub TimerSearch_Tick(sender As Object, e As EventArgs) Handles TimerSearch.Tick
        ' The timer is stopped first so one pause gives one Buscar call rather than one per
        ' interval.
        TimerSearch.Stop()
        Buscar()
    End Sub
End Class
