''' <summary>
''' Maintains delivery-person records on one form: the id is filled from Ws.GetNextIdRepartidor, a
''' record can be picked through the shared search dialog and copied into the fields, and saving
''' validates the fields before passing them to Ws.InsertOrUpdateRepartidor. The chosen record lives
''' in Ds_Repartidor, while Ds_GBusqueda is shared with Frm_Busqueda and is reset after each search.
''' After a successful save the form writes an audit entry, clears the fields and loads a new id.
''' Messages appear in a colored panel that Timer1 hides after five seconds.
''' </summary>
Public Class Frm_MaestroRepartidores
    ''' <summary>
    ''' Holds the record from the last search; only row 0 of table 0 is ever read.
    ''' </summary>
    Private Ds_Repartidor As DataSet

    ''' <summary>
    ''' Shortcuts go through PerformClick, so F2 runs the same validation as clicking Guardar.
    ''' </summary>
    Private Sub Frm_MaestroRepartidores_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Busqueda.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Frm_MaestroRepartidores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Correlativo()
    End Sub

    Private Sub Correlativo()
        ' LimpiarCampos also calls this, so each save or cancel replaces any id loaded from a
        ' search with a new one.
        Txt_Id.Text = Ws.GetNextIdRepartidor()

    End Sub

    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        BuscarVendedor()
        ' BuscarVendedor always leaves Ds_Repartidor holding the result of its first
        ' GetRepartidorById call or a copied search result, so this Rows check has a table to read
        ' even if the dialog is closed without a choice.
        If Ds_Repartidor.Tables(0).Rows.Count > 0 Then AsignarRepartidor()
    End Sub

    Private Sub BuscarVendedor()
        Ds_Repartidor = Ws.GetRepartidorById("0x0x0x")
        Dim formBusqueda = New Frm_Busqueda()
        formBusqueda.StartPosition = FormStartPosition.CenterScreen
        formBusqueda.Caso = "REPARTIDOR"
        formBusqueda.Text = "Buscar Repartidor"
        formBusqueda.Lbl_Buscar.Text = "Codigo/Nombre"

        formBusqueda.ShowDialog()
        ' Ds_GBusqueda may have no table or an empty one when nothing was picked; in that case
        ' Ds_Repartidor keeps its earlier value. Copy takes a snapshot so the Reset below does not
        ' empty Ds_Repartidor.
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                Ds_Repartidor = Ds_GBusqueda.Copy()
            End If
        End If

        ' Clears the shared dataset so the next search starts without stale rows.
        Ds_GBusqueda.Reset()
    End Sub

    Private Sub AsignarRepartidor()
        ' Each column is checked for DBNull because converting DBNull to text throws. A null
        ' commission shows as zero and a null Bloqueado leaves the box unchecked.
        If IsDBNull(Ds_Repartidor.Tables(0).Rows(0)("Codigo")) Then
            Txt_Id.Text = ""
        Else
            Txt_Id.Text = Ds_Repartidor.Tables(0).Rows(0)("Codigo")
        End If

        If IsDBNull(Ds_Repartidor.Tables(0).Rows(0)("Nombre")) Then
            txt_Nombre.Text = ""
        Else
            txt_Nombre.Text = Ds_Repartidor.Tables(0).Rows(0)("Nombre")
        End If

        If IsDBNull(Ds_Repartidor.Tables(0).Rows(0)("Telefono")) Then
            Txt_Telefono.Text = ""
        Else
            Txt_Telefono.Text = Ds_Repartidor.Tables(0).Rows(0)("Telefono")
        End If

        If IsDBNull(Ds_Repartidor.Tables(0).Rows(0)("PorcComision")) Then
            txt_Comision.Text = FormatNumber(0, 3)
        Else
            ' Three decimals, so a stored 5 shows as 5.000 (the separator follows the current
            ' culture).
            txt_Comision.Text = FormatNumber(Ds_Repartidor.Tables(0).Rows(0)("PorcComision"), 3)
        End If

        If IsDBNull(Ds_Repartidor.Tables(0).Rows(0)("Bloqueado")) Then
            Chk_Bloqueado.Checked = False
        Else
            Chk_Bloqueado.Checked = Ds_Repartidor.Tables(0).Rows(0)("Bloqueado")
        End If
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' "0" means valid; on failure ValidarGuardar has already shown its warning. Guardar also
        ' returns "0" on success, and any other text is the message to display.
        If ValidarGuardar() = "0" Then
            Dim rpta As String = Guardar()

            If rpta <> "0" Then
                MensajeLocal(rpta, Globales.TipoMensaje.Advertencia)
            Else
                ' The audit entry must be written before LimpiarCampos, because it reads
                ' Txt_Id.Text, which that call replaces.
                CreateAuditoria(Usuario, Me.Text, "Registro/Actualizó Repartidor: " + Txt_Id.Text, Date.Now,
                                "Creacion/Modificacion", Usuario)
                LimpiarCampos()
                MensajeLocal("Guardado Exitosamente", Globales.TipoMensaje.Exito)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, returning "1". For the commission, 150 is
    ''' rejected as over 100, 0.0000005 is above zero but below 0.000001 and is rejected, and 0
    ''' passes.
    ''' </summary>
    Private Function ValidarGuardar()
        If String.IsNullOrWhiteSpace(Txt_Id.Text) Then
            MensajeLocal("Debe tener un id asignado", Globales.TipoMensaje.Advertencia)
            Return "1"
        Else
            If String.IsNullOrWhiteSpace(txt_Nombre.Text) Then
                MensajeLocal("Debe colocar un nombre no vacío", Globales.TipoMensaje.Advertencia)
                Return "1"
            Else
                If String.IsNullOrWhiteSpace(txt_Comision.Text) Then
                    MensajeLocal("La comision no puede estar vacía", Globales.TipoMensaje.Advertencia)
                    Return "1"
                Else
                    If CDec(txt_Comision.Text) > 100 Then
                        MensajeLocal("La comision no puede ser mayor al 100%", Globales.TipoMensaje.Advertencia)
                        Return "1"
                    Else
                        If CDec(txt_Comision.Text) > 0 Then
                            If CDbl(CDec(txt_Comision.Text)) < 0.000001 Then
                                MensajeLocal("La comision no puede ser menor a 0,000001", Globales.TipoMensaje.Advertencia)
                                Return "1"
                            Else
                                Return "0"
                            End If
                        Else
                            Return "0"
                        End If
                    End If
                End If
            End If
        End If

    End Function


    Private Function Guardar() As String

        Try
            ' Any exception, including one from CDec, becomes text starting "Error en Guardar",
            ' which the caller shows as a warning.
            Return Ws.InsertOrUpdateRepartidor(Txt_Id.Text, txt_Nombre.Text, Chk_Bloqueado.Checked,
                                               Usuario, CDec(txt_Comision.Text), Txt_Telefono.Text)

        Catch ex As Exception
            Return String.Format("Error en Guardar {0}", ex.Message)
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarCampos()
    End Sub

    Private Sub LimpiarCampos()
        ' Resets the commission to a formatted zero, the same as AsignarRepartidor's null case.
        Correlativo()
        txt_Nombre.Text = ""
        Txt_Telefono.Text = ""
        txt_Comision.Text = FormatNumber(0, 3)
        Chk_Bloqueado.Checked = False
    End Sub

    Private Sub Txt_Telefono_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Telefono.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    Private Sub txt_Comision_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Comision.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub txt_Comision_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Comision.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Stopping here makes the timer fire once per message.
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' The two cases differ only in background color, red for warnings and green for success;
        ' any other Tipo leaves the panel as it was.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub
End Class
