Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A lookup failure is shown, and the label keeps its previous text.
    ''' </summary>
    Sub Correlativo()
        Try
            DatosCorrelativos = Ws.GetCajaSelectCorrelativos(CodCaja)
            If DatosCorrelativos.Tables(0).Rows.Count > 0 Then
                Lbl_NumCierre.Text = DatosCorrelativos.Tables(0).Rows(0).Item("NTicketFiscal")
            Else
                ' No counter row yet, so the first closing number is shown.
                Lbl_NumCierre.Text = "00000001"
            End If
        Catch ex As Exception
            FrmMensaje_SoloAceptar.Show(ex.Message, Globales.msg_app_error)
        End Try
    End Sub

End Class
