''' <summary>
''' Alert that slides in at a corner of the screen with a message (labelX2) and a link; Caso names
''' what the link opens.
''' </summary>
Public Class AlertCustom

    Public Property Caso As String = ""

    Private Sub linkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkLabel1.LinkClicked
        Select Case Caso
            Case "Confirmacion Cambio Precios"
                ' The same access check and single-window pattern as the menu entry that opens
                ' the price-change confirmation.
                If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_ConfirmarCambiosPrecio") Then
                    MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If Not Frm_ConfirmacionCambioPrecioSAPB1.Created Then
                    Frm_ConfirmacionCambioPrecioSAPB1.StartPosition = FormStartPosition.CenterScreen
                    Frm_ConfirmacionCambioPrecioSAPB1.Show()
                Else
                    Frm_ConfirmacionCambioPrecioSAPB1.BringToFront()
                End If
        End Select
        Me.Close()
    End Sub

End Class
