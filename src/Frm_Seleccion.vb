''' <summary>
''' Dialog that sends one print request to Frm_ImprimeEtiquetas and closes: Aceptar or F3 sets
''' Globales.OrientacionEtiq to Horizontal and prints an Etiqueta, while Cancelar or F4 prints a
''' Hablador.
''' </summary>
Public Class Frm_Seleccion

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        'Tipo de formato
        'Horizontal
        Globales.OrientacionEtiq = "Horizontal"

        ' Disabling Cancelar first keeps F4 from starting a Hablador print while the Etiqueta
        ' print runs.
        Btn_Cancelar.Enabled = False
        Frm_ImprimeEtiquetas.Imprimir("Etiqueta")
        Close()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Cancelar still prints, and leaves Globales.OrientacionEtiq as it was.
        Frm_ImprimeEtiquetas.Imprimir("Hablador")
        Close()
    End Sub

    Private Sub Frm_Seleccion_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' The keys go through PerformClick, so they follow the buttons' enabled state.
        Select Case e.KeyCode
            'F3 Submodulo Aceptar
            Case Keys.F3
                Btn_Aceptar.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
        End Select
    End Sub

    Private Sub Frm_Seleccion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With the orientation choice hidden, Aceptar's fixed Horizontal decides the Etiqueta
        ' layout.
        Lbl_Orientacion.Visible = False
        RadioBtn_Horizontal.Visible = False
        RadioBtn_Vertical.Visible = False
    End Sub

    Private Sub RadioBtn_Horizontal_CheckedChanged(sender As Object, e As EventArgs) Handles RadioBtn_Horizontal.CheckedChanged
        Globales.OrientacionEtiq = "Horizontal"
        Frm_ImprimeEtiquetas.Imprimir("Etiqueta")
        Me.Close()
    End Sub

    Private Sub RadioBtn_Vertical_CheckedChanged(sender As Object, e As EventArgs) Handles RadioBtn_Vertical.CheckedChanged
        ' Checking a radio button prints at once and closes the form, with no Aceptar step.
        Globales.OrientacionEtiq = "Vertical"
        Frm_ImprimeEtiquetas.Imprimir("Etiqueta")
        Me.Close()
    End Sub
End Class
