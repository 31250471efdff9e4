''' <summary>
''' Collects a free-text reason or comment and hands it back to the form that asked for it, with the
''' Caso string choosing the target. The caller sets Caso, and Fila for line comments, before the
''' form loads. Load uses Caso to set the captions, and Accept copies Txt_Motivo's text into the
''' matching form's textbox, LINE table row or MOTIVO member.
''' </summary>
Public Class Frm_Motivo
    ''' <summary>
    ''' Any value that matches no case, including this empty default, keeps the designer captions
    ''' and lets Accept close without writing anything.
    ''' </summary>
    Public Caso As String = ""
    ''' <summary>
    ''' Index into the caller's LINE rows, read only by the two comment cases; an index outside
    ''' those rows makes the assignment throw.
    ''' </summary>
    Public Fila As Integer = 0
    Private Sub Frm_Motivo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Select()

        Select Case Caso
            Case "ANULAR_COMPROBANTE_IVA"
                Me.Text = "Motivo de Anulación"
            Case "COMENTARIO_LINEA_COMPROBANTE_IVA"
                Me.Text = "Comentario"
                Lbl_nombre.Text = "Comentario"
            Case "ANULAR_COMPROBANTE_ISLR"
                Me.Text = "Motivo de Anulación"
            Case "COMENTARIO_LINEA_COMPROBANTE_ISLR"
                Me.Text = "Comentario"
                Lbl_nombre.Text = "Comentario"
            Case "ANULAR_PAGO_PROVEEDOR"
                Me.Text = "Motivo de Anulación"
            Case "RECHAZAR_PASE_BOVEDA"
                Me.Text = "Motivo de Rechazo"
        End Select
        Txt_Motivo.Focus()

    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        Select Case Caso
            Case "ANULAR_COMPROBANTE_IVA"
                Frm_ComprobantesIVA.Txt_MotivoAnulacion.Text = Txt_Motivo.Text
            Case "COMENTARIO_LINEA_COMPROBANTE_IVA"
                Frm_ComprobantesIVA.DatosComprobantes.Tables("LINE").Rows(Fila).Item("Comentario") = Txt_Motivo.Text
            Case "ANULAR_COMPROBANTE_ISLR"
                Frm_ComprobantesISLR.Txt_MotivoAnulacion.Text = Txt_Motivo.Text
            Case "COMENTARIO_LINEA_COMPROBANTE_ISLR"
                Frm_ComprobantesISLR.DatosComprobantes.Tables("LINE").Rows(Fila).Item("Comentario") = Txt_Motivo.Text
            Case "ANULAR_PAGO_PROVEEDOR"
                Frm_PagoProveedores.Txt_MotivoAnulacion.Text = Txt_Motivo.Text
            Case "RECHAZAR_PASE_BOVEDA"
                Frm_ListaPaseBoveda.MOTIVO = Txt_Motivo.Text
        End Select
        Me.Close()
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        ' Closes without writing, so the caller's fields keep their previous values.
        Me.Close()
    End Sub

    Private Sub Frm_Motivo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on every close means this instance cannot be shown again.
        Me.Dispose()
    End Sub

End Class
