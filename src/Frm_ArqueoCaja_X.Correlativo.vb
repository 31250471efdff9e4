' Fetches the correlative record for CodCaja from the web service and shows its X-cut number on
' the label.
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

#Region "FUNCIONES"
    Public Sub Correlativo()
        Try
            DatosCorrelativos = Globales.Ws.GetCajaSelectCorrelativos(CodCaja)
            ' Only the first row of the first table is read, and an empty result leaves NroCierreX
            ' unchanged.
            If DatosCorrelativos.Tables(0).Rows.Count > 0 Then
                NroCierreX = CType(DatosCorrelativos.Tables(0).Rows(0)!NCorteX, String)
                Lbl_NumCierre.Text = NroCierreX
            Else
                Lbl_NumCierre.Text = "00000001"
            End If
        Catch ex As Exception
            ' Service or conversion errors are only shown, so the label keeps its previous text.
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
End Class
