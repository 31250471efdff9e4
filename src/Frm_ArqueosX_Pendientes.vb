''' <summary>
''' Lists cash-register shifts whose X closing is still pending and lets the user run the closing
''' for one of them. Consultar loads the list from the Ws service into DatosArqueos, binds it to the
''' grid and hides the internal key columns. The button, a double-click on cell content and the
''' Enter key all call EjecurarArqueo. EjecurarArqueo checks that the current row is marked for
''' arqueo and requests authorization when the user lacks the FRONT_CerrarCaja_X permission. It then
''' passes the row's values to Frm_ArqueoCaja_X, shows it modally and queries the list again.
''' Warnings appear in a colored panel that Timer1 hides after five seconds.
''' </summary>
Public Class Frm_ArqueosX_Pendientes

    Private Sub Btn_Consultar_Click(sender As Object, e As EventArgs) Handles Btn_Consultar.Click
        Consultar()
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub Btn_EjecutarCierre_Click(sender As Object, e As EventArgs) Handles Btn_EjecutarCierre.Click
        If Grd_ArqueosPendientes.SelectedRows.Count > 0 Then
            EjecurarArqueo()
        Else
            MensajeLocal("Seleccione una fila antes de continuar.", Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Grd_ArqueosPendientes_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_ArqueosPendientes.CellContentDoubleClick
        If Grd_ArqueosPendientes.SelectedRows.Count > 0 Then
            EjecurarArqueo()
        Else
            MensajeLocal("Seleccione una fila antes de continuar.", Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Grd_ArqueosPendientes_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_ArqueosPendientes.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Grd_ArqueosPendientes.SelectedRows.Count > 0 Then
                EjecurarArqueo()
            Else
                MensajeLocal("Seleccione una fila antes de continuar.", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub

    Private Sub Consultar()

        Try
            ' The grid binds to the first table of the service result. DarFormato must run after
            ' binding because it finds columns by name. On error the message is shown and the grid
            ' keeps its previous data.
            DatosArqueos = Ws.GetArqueosXSinEjecutar()



            Grd_ArqueosPendientes.DataSource = DatosArqueos.Tables(0)
            DarFormato()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub DarFormato()
        ' If the service table lacks a column named here, this formatting fails and Consultar's
        ' handler shows the message.
        Grd_ArqueosPendientes.Columns("CodCaja").Visible = False
        Grd_ArqueosPendientes.Columns("CodApertura").Visible = False
        Grd_ArqueosPendientes.Columns("Orden").Visible = False
        Grd_ArqueosPendientes.Columns("RequiereArqueo").Visible = False


        Grd_ArqueosPendientes.Columns("NomCaja").HeaderText = "Caja"
        Grd_ArqueosPendientes.Columns("CodigoVendedorPOS").HeaderText = "Cod. Vendedor"
        Grd_ArqueosPendientes.Columns("NombreVendedorPOS").HeaderText = "Nombre Vendedor"
        Grd_ArqueosPendientes.Columns("RequiereArqueoCadena").HeaderText = "Requiere Arqueo"

        ' Fill makes the seller name column take whatever width the other columns leave.
        Grd_ArqueosPendientes.Columns("NombreVendedorPOS").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    Private Sub EjecurarArqueo()
        Try
            ' RequiereArqueo hides the column but is still read here. Any exception in this method
            ' ends it and is shown by the MsgBox below.
            If Not Grd_ArqueosPendientes.CurrentRow.Cells("RequiereArqueo").Value Then
                MensajeLocal("El turno no ha sido marcado para arquear.", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' When the permission is missing, the closing proceeds only if Autorizado is True
            ' after the authorization dialog returns. The flag is then cleared so the next closing
            ' asks again.
            If Not Ws.HasAccessFRONT(Usuario, "FRONT_CerrarCaja_X") Then
                ' A form that already exists is hidden before ShowDialog, because showing an
                ' already visible form modally raises an error.
                If Not My.Forms.Frm_Autorizacion.Created Then

                    My.Forms.Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    My.Forms.Frm_Autorizacion.Caso = "CORTE X"
                    My.Forms.Frm_Autorizacion.ShowDialog()
                    My.Forms.Frm_Autorizacion.TopMost = True
                Else
                    'foco
                    My.Forms.Frm_Autorizacion.Caso = "CORTE X"
                    My.Forms.Frm_Autorizacion.Hide()
                    Autorizado = False
                    My.Forms.Frm_Autorizacion.ShowDialog()
                    My.Forms.Frm_Autorizacion.TopMost = True
                End If
                If Autorizado Then
                    Autorizado = False
                Else
                    Exit Sub
                End If
            End If

            ' Cleared on every path that reaches here, so an earlier authorization is never
            ' carried into a later closing.
            Autorizado = False

            ' The hidden columns still hold their values, so the closing form receives the full
            ' key of the selected shift before it opens.
            My.Forms.Frm_ArqueoCaja_X.NroTurno = Grd_ArqueosPendientes.CurrentRow.Cells("NroTurno").Value
            My.Forms.Frm_ArqueoCaja_X.CodApertura = Grd_ArqueosPendientes.CurrentRow.Cells("CodApertura").Value
            My.Forms.Frm_ArqueoCaja_X.CodCaja = Grd_ArqueosPendientes.CurrentRow.Cells("CodCaja").Value
            My.Forms.Frm_ArqueoCaja_X.CodigoVendedorPOS = Grd_ArqueosPendientes.CurrentRow.Cells("CodigoVendedorPOS").Value
            My.Forms.Frm_ArqueoCaja_X.NombreVendedorPOS = Grd_ArqueosPendientes.CurrentRow.Cells("NombreVendedorPOS").Value
            My.Forms.Frm_ArqueoCaja_X.Orden = Grd_ArqueosPendientes.CurrentRow.Cells("Orden").Value
            My.Forms.Frm_ArqueoCaja_X.ShowDialog()
            ' Reruns Consultar so the list reflects the shifts left pending after the dialog
            ' closes.
            Btn_Consultar.PerformClick()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped on its first tick, so each message is hidden once and the panel
        ' stays off until MensajeLocal shows it again.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Tipo values other than Advertencia and Exito do nothing. Either case restarts the 5000
        ' ms timer, so a new message replaces the old one and gets a full five seconds.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Acceso exitoso
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Holds the last service result and is replaced on every query.
    ''' </summary>
    Private DatosArqueos As New DataSet

    Private Sub Frm_ArqueosX_Pendientes_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The shared grid styling is applied before the first query, which runs through the
        ' button's click handler.
        FormatearGrid(Grd_ArqueosPendientes)
        Btn_Consultar.PerformClick()
    End Sub
End Class
