''' <summary>
''' Runs an inventory synchronisation against a web service on a background worker while keeping the
''' form responsive. The flow is: Btn_Guardar_Click disables the check boxes and starts
''' BackgroundWorker1. DoWork runs Sincronizar_Datos, which calls Sincronizar_Inventario and then
''' writes an audit entry. Progress text flows back through ProgressChanged. RunWorkerCompleted
''' re-enables the check boxes and chooses among cancelled, exception, error-result and success
''' outcomes. Cancellation, from the cancel button or from closing the form, only sets a pending
''' flag, which the worker checks after the web call returns.
''' </summary>
Public Class Frm_BajardelErpSelectSAP_S4

    Private dif As Integer
    Private porcien As Integer

    ''' <summary>
    ''' F2 and F4 go through PerformClick, so shortcuts pass the same busy and confirmation checks
    ''' as mouse clicks. Escape goes through Close, so FormClosing still asks before cancelling a
    ''' running worker.
    ''' </summary>
    Private Sub Frm_Destino_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Me.Btn_Guardar.PerformClick()
            Case Keys.F4
                Me.Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Undoes the disabling done in Btn_Guardar_Click. It reaches only check boxes that sit
    ''' directly inside group boxes placed directly on the form.
    ''' </summary>
    Private Sub LimpiarControles()
        For Each G As GroupBox In Me.Controls.OfType(Of GroupBox)()
            For Each chk As CheckBox In G.Controls.OfType(Of CheckBox)()
                chk.Enabled = True
            Next
        Next
    End Sub

    ''' <summary>
    ''' CancelAsync only requests cancellation and the worker keeps running until the web call
    ''' returns. The progress display is reset immediately, without waiting for RunWorkerCompleted.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        If MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            If BackgroundWorker1.WorkerSupportsCancellation = True Then
                BackgroundWorker1.CancelAsync()
            End If

            ProgressBar1.Value = 0
            Label3.Text = "0%"
        End If
    End Sub

    ''' <summary>
    ''' Stopping the timer makes the banner hide a single time after each MensajeLocal call.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' A Tipo matching neither TipoMensaje value changes nothing. Errors show red for 10000 ms and
    ''' successes green for 5000 ms. A new call restarts the timer, so the newest message gets its
    ''' full interval.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'ERROR
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito ' OK
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        ' RunWorkerAsync throws InvalidOperationException if the worker is already busy, so a
        ' second start is refused here.
        If BackgroundWorker1.IsBusy Then
            MsgBox("Proceso en curso, por favor espere", MsgBoxStyle.Information, "Información")
            Exit Sub
        End If

        For Each G As GroupBox In Me.Controls.OfType(Of GroupBox)()
            For Each chk As CheckBox In G.Controls.OfType(Of CheckBox)()
                chk.Enabled = False
            Next
        Next

        ProgressBar1.Value = 0
        Label3.Text = "0%"
        Label1.Text = "Iniciando sincronización..."

        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The audit entry is written whenever no cancellation is pending,
    ''' including when the sync returned an error string in e.Result.
    ''' </summary>
    Private Sub Sincronizar_Datos(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        ' Ejecuta la sincronización de inventario
        Sincronizar_Inventario(sender, e)

        ' Registro en auditoría
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
        Else
            CreateAuditoria(Usuario, Me.Text, "Sincronizacion Ejecutada", Date.Now, "Sincronizacion de ERP", Usuario)
        End If
    End Sub

    Private Sub Sincronizar_Inventario(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Try
            ' 10 * 60 * 1000 = 600000 ms, because the inventory call can block for a long time.
            Ws.Timeout = 10 * 60 * 1000 ' 10 minutos
            BackgroundWorker1.ReportProgress(15, "Consultando inventario en SAP S/4HANA (CPI)...")

            ' Blocking call. The string "0" means success and any other string is kept as error
            ' text for the completion handler.
            Dim res As String = Ws.ImagenInventario()

            ' Checked only after the call returns, so a cancel request during the call takes
            ' effect here.
            If BackgroundWorker1.CancellationPending Then
                e.Cancel = True
                Return
            End If

            If res = "0" Then
                BackgroundWorker1.ReportProgress(100, "Inventario sincronizado exitosamente.")
                e.Result = "0"
            Else
                BackgroundWorker1.ReportProgress(100, "Error en la sincronización.")
                e.Result = res
            End If

        Catch ex As Exception
            ' Catching here means web-call failures arrive as text in e.Result rather than in
            ' e.Error.
            e.Result = ex.Message
            BackgroundWorker1.ReportProgress(100, "Error: " & ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Sincronizar_Datos(sender, e)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        LimpiarControles()

        ' e.Cancelled is true when the worker set e.Cancel. Reading e.Result in that case would
        ' throw, so this branch avoids it.
        If e.Cancelled Then
            ProgressBar1.Value = 0
            Label3.Text = "0%"
            Label1.Text = "Proceso cancelado por el usuario."
            MensajeLocal("Sincronización cancelada", Globales.TipoMensaje.Advertencia)
        ElseIf Not e.Error Is Nothing Then
            Label1.Text = "Error: " & e.Error.Message
            MsgBox("Error durante la sincronización: " & e.Error.Message, MsgBoxStyle.Critical, "Error")
            MensajeLocal("Error en la sincronización", Globales.TipoMensaje.Advertencia)
        ElseIf e.Result IsNot Nothing AndAlso e.Result.ToString() <> "0" Then
            Label1.Text = "Error: " & e.Result.ToString()
            MsgBox("Error al sincronizar inventario:" & vbCrLf & e.Result.ToString(), MsgBoxStyle.Critical, "Error de Integración")
            MensajeLocal("Error al sincronizar inventario", Globales.TipoMensaje.Advertencia)
        Else
            ' Only on success does the form close itself.
            ProgressBar1.Value = 100
            Label3.Text = "100%"
            Label1.Text = "Sincronización completada exitosamente."
            MensajeLocal("Sincronización finalizada con éxito", Globales.TipoMensaje.Exito)
            MsgBox("Sincronización de inventario finalizada con éxito.", MsgBoxStyle.Information, "Información")
            Me.Close()
        End If
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Every ReportProgress call in this form passes a string, so UserState is never Nothing
        ' here.
        Label1.Text = e.UserState.ToString()
        Label1.Refresh()
        Dim porcentaje As Integer = e.ProgressPercentage
        ' Values outside 0–100 would make ProgressBar.Value throw, so they update only the label.
        If porcentaje >= 0 And porcentaje <= 100 Then
            Me.ProgressBar1.Value = porcentaje
        End If
        Label3.Text = e.ProgressPercentage & "%"
    End Sub

    Private Sub Frm_BajardelErpSelectSAP_S4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Choosing No keeps the form open. Choosing Yes requests cancellation and lets the close
    ''' proceed without waiting for the worker.
    ''' </summary>
    Private Sub Frm_BajardelErpSelectSAP_S4_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If BackgroundWorker1.IsBusy Then
            ' pregunta si se quiere salir o no
            If MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                ' el usuario eligio no salir
                e.Cancel = True
            Else
                ' el usuario eligio salir

                ' detenemos thread
                If BackgroundWorker1.WorkerSupportsCancellation = True Then
                    BackgroundWorker1.CancelAsync()
                End If
            End If
        End If
    End Sub

End Class
