' Runs an X (partial) cash-register closing. The click handler first sums the theoretical ("T")
' and counted ("A") text boxes in Panel1. If the count is missing, or the difference label reads
' "Negativo", it also needs Frm_Autorizacion to set Globales.Autorizado. It then writes the
' comment into DataArqueo and saves through CerrarX, which calls ws, records an audit entry and
' opens the CIERRE_X report. After a successful save, control either returns to Frm_ArqueoCaja
' (when CerrarDiaAnterior is set) or goes to PreguntarCorteZ. PreguntarCorteZ opens Frm_ArqueoCaja
' with CerrarDiaAnterior = True, passing on the session fields CodApertura, CodCaja, vendor, Orden
' and NroTurno.
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    Private Sub Frm_ArqueoCaja_X_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing here means this instance cannot be shown again after it closes; callers need a
        ' new instance.
        Me.Dispose()
    End Sub

    Private Sub Frm_ArqueoCaja_X_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F3 and F9 go through PerformClick, so the keyboard shortcuts take the same path as the
        ' buttons, including the confirmation dialogs.
        Select Case e.KeyCode
            Case Keys.F3
                Btn_cierreX.PerformClick()
            Case Keys.F9
                Btn_Calculadora.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer after hiding the banner makes each message display one-shot.
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Tipo is compared with Globales.TipoMensaje values; any other value leaves the banner
        ' unchanged. Warnings stay visible for 10 seconds on red, successes for 5 seconds on
        ' green.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        Me.Close()
    End Sub

    Private Sub Btn_Calculadora_Click(sender As Object, e As EventArgs) Handles Btn_Calculadora.Click
        Try
            ' The Using block releases only the Process object once the calculator has started;
            ' any start error is swallowed by the empty Catch.
            Using Process As New System.Diagnostics.Process()
                Process.StartInfo.FileName = "calc.exe"
                Process.StartInfo.Arguments = ""
                Process.Start()
            End Using
        Catch
        End Try
    End Sub

#Region "CerrarX"

    Private Sub Btn_cierreX_Click(sender As Object, e As EventArgs) Handles Btn_cierreX.Click
        If FrmMensaje_AceptarCancelar.Show("¿Desea ejecutar el cierre X de caja?", "Información del Sistema") = Windows.Forms.DialogResult.OK Then

            Dim Suma As Decimal = 0D
            Dim Suma2 As Decimal = 0D

            Try
                ' Only text boxes tagged "T" whose upper-cased name is in
                ' ListaTxt_TeoricosArqueable count. Because And evaluates both sides, each box
                ' needs a Tag. A box without a Tag, or with non-numeric text, throws, and Suma
                ' stays 0.
                Suma = Panel1.Controls.OfType(Of TextBox)().Where(Function(T) T.Tag.ToString = "T" And ListaTxt_TeoricosArqueable.Contains(UCase(T.Name))).Sum(Function(T) CDec(T.Text))
            Catch ex As Exception
            End Try
            Try
                ' The counted total takes enabled boxes tagged "A"; a conversion error leaves
                ' Suma2 at 0 in the same way.
                Suma2 = Panel1.Controls.OfType(Of TextBox)().Where(Function(T) T.Tag.ToString = "A" And T.Enabled = True).Sum(Function(T) CDec(T.Text))
            Catch ex As Exception
            End Try

            ' Both totals are compared after rounding to 2 decimals. For example, counted 0.004
            ' and theoretical 150 give 0 and 150, so this is treated as a closing without a count.
            If CDbl(FormatNumber(Suma2, 2)) = 0 And CDbl(FormatNumber(Suma, 2)) <> 0 Then
                If FrmMensaje_AceptarCancelar.Show("El arqueo no se ha realizado ¿Desea continuar?", "Información del Sistema") = Windows.Forms.DialogResult.OK Then
                Else
                    Exit Sub
                End If
                ' ShowDialog blocks in both cases. If the authorization form already exists, it is
                ' hidden and shown again as a dialog after the flag is cleared, so the check below
                ' waits for it.
                If Not Frm_Autorizacion.Created Then
                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    Frm_Autorizacion.Caso = "CERRAR_SIN_ARQUEAR"
                    Frm_Autorizacion.lbl_Permiso.Text = "CERRAR CAJA SIN ARQUEAR"
                    Frm_Autorizacion.ShowDialog()
                    Frm_Autorizacion.TopMost = True
                Else
                    Frm_Autorizacion.Hide()
                    Frm_Autorizacion.Caso = "CERRAR_SIN_ARQUEAR"
                    Frm_Autorizacion.lbl_Permiso.Text = "CERRAR CAJA SIN ARQUEAR"
                    ' The flag is cleared before the dialog reopens, so a value left over from an
                    ' earlier authorization cannot pass the check below.
                    Globales.Autorizado = False
                    Frm_Autorizacion.ShowDialog()
                    Frm_Autorizacion.TopMost = True
                End If
                ' Leaves without saving unless the authorization dialog set the flag.
                If Not Globales.Autorizado Then Exit Sub
            Else
                ' When both totals round to zero there is nothing to confirm, and the flow goes
                ' straight to saving.
                If Not (CDbl(FormatNumber(Suma2, 2)) = 0 And CDbl(FormatNumber(Suma, 2)) = 0) Then
                    ' The negative case is recognised only by Label2's text, which is set outside
                    ' this file.
                    If Label2.Text = "Negativo" Then
                        If FrmMensaje_AceptarCancelar.Show("Se realizara el arqueo con una diferencia negativa ¿Desea continuar?", "Información del Sistema") = Windows.Forms.DialogResult.OK Then
                        Else
                            Exit Sub
                        End If
                        If Not Frm_Autorizacion.Created Then
                            Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                            Frm_Autorizacion.Caso = "CERRAR_EN_NEGATIVO"
                            Frm_Autorizacion.lbl_Permiso.Text = "CERRAR CAJA EN NEGATIVO"
                            Frm_Autorizacion.ShowDialog()
                            Frm_Autorizacion.TopMost = True
                        Else
                            Frm_Autorizacion.Hide()
                            Frm_Autorizacion.Caso = "CERRAR_EN_NEGATIVO"
                            Frm_Autorizacion.lbl_Permiso.Text = "CERRAR CAJA EN NEGATIVO"
                            Globales.Autorizado = False
                            Frm_Autorizacion.ShowDialog()
                            Frm_Autorizacion.TopMost = True
                        End If
                        If Not Globales.Autorizado Then Exit Sub
                    End If
                End If
            End If

            Try
                ' The comment is copied into every CIERRE row before SumaArqueo. Errors here are
                ' ignored, so saving still goes ahead.
                If DataArqueo.Tables.Count > 0 Then
                    If DataArqueo.Tables("CIERRE").Rows.Count > 0 Then
                        For Each _Row As DataRow In DataArqueo.Tables("CIERRE").Rows
                            _Row("Comentario") = Txt_Comentarios.Text
                        Next
                    End If
                End If
                SumaArqueo()
            Catch ex As Exception
            End Try

            ' True means the closing was stored by ws, even if the correlative update later
            ' failed.
            If CerrarX() Then
                Try
                    Call CerrarSplashRobusto()
                Catch
                End Try
                ' In the previous-day flow, the session identifiers are handed back to
                ' Frm_ArqueoCaja and its dialog is opened again.
                If CerrarDiaAnterior Then
                    Autorizado = False
                    Me.Hide()
                    Me.Close()
                    Frm_ArqueoCaja.CodApertura = CodApertura
                    Frm_ArqueoCaja.CodCaja = CodCaja
                    Frm_ArqueoCaja.CodigoVendedorPOS = CodigoVendedorPOS
                    Frm_ArqueoCaja.NombreVendedorPOS = NombreVendedorPOS
                    Frm_ArqueoCaja.Orden = Orden
                    Frm_ArqueoCaja.NroTurno = NroTurno
                    Frm_ArqueoCaja.ShowDialog()
                Else
                    ' The Z closing is offered only when ws reports that the X-closing count for
                    ' this opening allows it; otherwise the form just closes.
                    If ws.NORVALOR_CIERRE_Z_VerificaCantCierresX(Me.CodApertura, CodCaja) Then
                        PreguntarCorteZ()
                    Else
                        Me.Close()
                    End If
                End If
            Else
                Try
                    Call CerrarSplashRobusto()
                Catch
                End Try
                ' Only a failed save re-enables the button, so the user can retry.
                Btn_cierreX.Enabled = True
            End If

        End If
    End Sub

    Private Function CerrarX() As Boolean
        Dim _Guardado As Boolean = False
        Try
            ' The service returns the string "0" on success; any other value is shown to the user
            ' as the error text.
            Dim _Resultado As String = ws.NORVALORCierreDeCaja_X(Me.DataArqueo)
            If _Resultado <> "0" Then
                FrmMensaje_SoloAceptar.Show(String.Format("Error arqueando caja, por favor verifique:{0}{1}", vbNewLine, _Resultado), msg_app_error)
                Return False
            End If
            _Guardado = True
            ' NroCierreX takes the number shown in Lbl_NumCierre before the correlative is
            ' advanced through UpdateCorrelativoCorteX.
            NroCierreX = Lbl_NumCierre.Text
            Call CreateAuditoria(Usuario, "Arqueo de caja", "Guardo Arqueo X de Caja: " & Me.CodApertura, Date.Now, "Cierre de caja X", Me.NombreAutorizado)
            _Resultado = ws.UpdateCorrelativoCorteX(Lbl_NumCierre.Text, CodCaja)
            If _Resultado <> "0" Then
                FrmMensaje_SoloAceptar.Show(String.Format("Error arqueando caja, por favor verifique:{0}{1}", vbNewLine, _Resultado), msg_app_error)
                Return True
            End If
        Catch ex As Exception
            ' An exception shows the error and returns True only if the closing was already saved,
            ' so the caller re-enables the button only when nothing was saved.
            FrmMensaje_SoloAceptar.Show(String.Format("Error arqueando caja, por favor verifique:{0}{1}", vbNewLine, ex.Message), msg_app_error)
            Return _Guardado
        End Try
        Try
            Call CerrarSplashRobusto()
        Catch
        End Try
        FrmMensaje_SoloAceptar.Show("Cierre X de caja ejecutado satisfactoriamente", "Información del Sistema")
        Call Show_Progress(msg_processing, 30)
        Try
            ' Data_Reporte and Reporte are set before the report form is created and shown.
            Data_Reporte = Nothing
            Reporte = "CIERRE_X"
            Dim _DS As New DataSet
            Data_Reporte = ws.GetCierre_X_Reporte(Lbl_NumCierre.Text, CodApertura, CodCaja, CodigoVendedorPOS).Copy
            Dim _frmReportes As New ReportsLaunch
            ' _frmReportes is a fresh instance, so Created is False and the first branch runs. The
            ' button then stays disabled.
            If Not _frmReportes.Created Then
                _frmReportes.Show()
                Me.Btn_cierreX.Enabled = False
            Else
                _frmReportes.Close()
                _frmReportes.Show()
                Me.Btn_cierreX.Enabled = False
            End If
        Catch ex As Exception
        End Try
        ' Report errors are swallowed, and True is still returned because the closing has already
        ' been saved.
        Return True
    End Function

    Private Sub PreguntarCorteZ()
' Declining or failing authorization jumps back to this question. The loop ends only when the user
' cancels, has FRONT_CerrarCaja access, or Autorizado becomes True.
label01:
        If FrmMensaje_AceptarCancelar.Show("¿Desea realizar el cierre de la caja?", "Información del Sistema") = Windows.Forms.DialogResult.OK Then
            ' Users with the FRONT_CerrarCaja permission skip the authorization dialog and are
            ' recorded as NombreAutorizado.
            If ws.HasAccessFRONT(Usuario, "FRONT_CerrarCaja") Then
                Me.NombreAutorizado = Usuario
            Else
                If Not Frm_Autorizacion.Created Then
                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    Frm_Autorizacion.Caso = "CORTE Z"
                    Frm_Autorizacion.lbl_Permiso.Text = "EJECUTAR CORTE Z"
                    Frm_Autorizacion.ShowDialog()
                    Frm_Autorizacion.TopMost = True
                Else
                    Frm_Autorizacion.Caso = "CORTE Z"
                    Frm_Autorizacion.lbl_Permiso.Text = "EJECUTAR CORTE Z"
                    Frm_Autorizacion.Hide()
                    ' Autorizado is reset before the dialog reopens, so only a fresh authorization
                    ' satisfies the check below.
                    Autorizado = False
                    Frm_Autorizacion.ShowDialog()
                    Frm_Autorizacion.TopMost = True
                End If
                If Not Autorizado Then
                    GoTo label01
                End If
            End If
            ' The flag is reset before Frm_ArqueoCaja opens, so that form starts without a
            ' previous authorization.
            Autorizado = False
            Me.Hide()
            Frm_ArqueoCaja.CodApertura = CodApertura
            Frm_ArqueoCaja.CodCaja = CodCaja
            Frm_ArqueoCaja.CodigoVendedorPOS = CodigoVendedorPOS
            Frm_ArqueoCaja.NombreVendedorPOS = NombreVendedorPOS
            Frm_ArqueoCaja.Orden = Orden
            Frm_ArqueoCaja.NroTurno = NroTurno
            ' CerrarDiaAnterior = True makes the opened Frm_ArqueoCaja run as a previous-day
            ' closing.
            Frm_ArqueoCaja.CerrarDiaAnterior = True
            Frm_ArqueoCaja.ShowDialog()
            ' This form closes only after the modal Frm_ArqueoCaja returns.
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub

#End Region

    Private Sub Txt_Comentarios_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Comentarios.KeyDown
        ' Only Enter is marked handled in the comment box; all other keys pass through normally.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
        End If
    End Sub

End Class
