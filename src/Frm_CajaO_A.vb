' Registers or updates the opening of an operating cash box by talking to the Globales.Ws service.
' A new opening gets its number from the service at load, on cancel and again just before saving;
' an existing one is loaded through BuscarAperturaCajaOperativa. Sumar derives the totals from the
' amount fields and is rerun whenever an amount or a loaded record changes. lbl_estatus holds the
' shared state: "Por Generar" marks a new opening and decides whether saving checks for an open
' box and takes a fresh number. Results are shown in a coloured panel that Timer1 hides.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Public Class Frm_CajaO_A

    Private Resultado As String
    Private DatosBusqueda As New DataSet
    Private Correlativo As String
    Private Monto As Decimal
    Private Estatus1 As Boolean
    Private Estatus2 As Boolean
    Private Abierta As Boolean
    ''' <summary>
    ''' Public so other code can read or fill it; no method of this form touches it.
    ''' </summary>
    Public DatosTranf As New DataSet

    Private Sub Correlativos()
        Correlativo = Globales.Ws.GetNextAperturaCajaNumberEgresos()
        Txt_codigoapertura.Text = Correlativo
    End Sub

    ''' <summary>
    ''' Shared by both amount boxes, so focusing one selects its whole value and typing replaces it
    ''' instead of appending.
    ''' </summary>
    Private Sub ObtenerFoco(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_montoapertura.GotFocus, txt_transferencia.GotFocus
        Dim txtSender As TextBox = sender
        FocoTexto(txtSender, 1)
        txtSender.SelectAll()
    End Sub

    ''' <summary>
    ''' Although named after the total box, this handles Txt_saldototal: Enter there saves the
    ''' opening through the same path as the Guardar button.
    ''' </summary>
    Private Sub Txt_totalapertura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_saldototal.KeyPress
        If (e.KeyChar = ControlChars.Cr) Then
            e.Handled = True
            Btn_Guardar.PerformClick()
        End If
    End Sub

    Private Sub txt_transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_transferencia.KeyDown

        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            txt_transferido.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Turns the typed transfer into a Decimal. Any text CDec rejects, including an empty box,
    ''' becomes 0, so ValorDecimal later gets numeric text.
    ''' </summary>
    Private Sub txt_transferencia_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_transferencia.Leave
        Try
            txt_transferencia.Text = CDec(txt_transferencia.Text)
        Catch
            txt_transferencia.Text = 0
        End Try

    End Sub

    Private Sub DejarFoco(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_montoapertura.LostFocus, txt_transferencia.LostFocus
        FocoTexto(sender, 2)
    End Sub
    ''' <summary>
    ''' Enter acts as Tab in these fields, moving focus in tab order.
    ''' </summary>
    Private Sub CamposEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_fecha.KeyPress, Txt_descripcioncaja.KeyPress, Txt_totalapertura.KeyPress, Txt_codigoapertura.KeyPress, Txt_saldoanterior.KeyPress, Txt_montorestante.KeyPress, txt_transferido.KeyPress
        If (e.KeyChar = ControlChars.Cr) Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If
    End Sub
    Private Sub Frm_CajaO_A_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Txt_descripcioncaja.Focus()
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F1 saves, F2 searches open boxes, F3 cancels, Escape closes the form.
    ''' </summary>
    Private Sub Frm_Destino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode

            Case Keys.F1
                Btn_Guardar.PerformClick()
            Case Keys.F2
                Btn_Busqueda.PerformClick()
            Case Keys.F3
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()

        End Select
    End Sub

    ''' <summary>
    ''' Returns the form to the "Por Generar" state. The transfer box stays read-only until a record
    ''' is loaded, and the opening amount becomes editable again.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_codigoapertura.Text = ""
        Txt_descripcioncaja.Text = ""
        Txt_montoapertura.Text = 0
        txt_transferencia.Text = 0
        txt_transferido.Text = 0
        Txt_saldoanterior.Text = 0
        Txt_totalapertura.Text = 0
        Txt_saldototal.Text = 0
        Txt_montorestante.Text = 0
        Btn_Guardar.Enabled = True
        txt_transferencia.ReadOnly = True
        Txt_montoapertura.ReadOnly = False
        Txt_fecha.Text = Date.Today

        lbl_estatus.Text = "Por Generar"
        Txt_descripcioncaja.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new opening: clears the fields and asks the service for the next number.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
        Correlativos()
        Txt_descripcioncaja.Focus()
        Btn_visualizar_tranf.Enabled = False
    End Sub

    Private Sub Frm_CajaO_A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Txt_fecha.Text = Date.Today
        lbl_estatus.Text = "Por Generar"
        Correlativos()
        Txt_descripcioncaja.Focus()
    End Sub

    ''' <summary>
    ''' Checks run in this order and each one stops the save: missing description, missing amount,
    ''' zero amount, then an open box for a new opening. The save itself follows.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click

        If Txt_descripcioncaja.TextLength = 0 Then
            MensajeLocal("Debe ingresar la descripción de la caja operativa", Globales.TipoMensaje.Advertencia)
            Txt_descripcioncaja.Focus()
            Exit Sub
        End If

        If Txt_montoapertura.TextLength = 0 Then
            MensajeLocal("Debe ingresar el monto de apertura de la caja operativa", Globales.TipoMensaje.Advertencia)
            Txt_montoapertura.Focus()
            Exit Sub
        End If

        ' The text is converted to a number for this comparison, so "0.00" is also treated as
        ' zero.
        If Txt_montoapertura.Text = 0 Then
            MensajeLocal("El monto de apertura de la caja operativa debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_montoapertura.Focus()
            Exit Sub
        End If

        ' Only new openings run this check; a loaded record has status "Abierto" or "Cerrado".
        If lbl_estatus.Text = "Por Generar" And CajaAbierta(Txt_codigocaja.Text) = True Then
            MensajeLocal("Existe una caja de este tipo abierta, debe cerrarla antes de aperturar otra caja operativa", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' A pending transfer is added into txt_transferido before saving. For example, transferido
        ' 100 and transferencia 40 become 140 and 0.
        If ValorDecimal(txt_transferencia.Text) > 0 Then
            Sumar()
        End If

        ' The transfer box is zeroed whether or not Sumar ran, so the transfer argument sent to
        ' the service is always 0 and only the running total in txt_transferido is saved.
        txt_transferencia.Text = 0

        ' New openings take a fresh number right before saving instead of the one shown since
        ' load. Loaded records keep their number, so the call updates them.
        If lbl_estatus.Text = "Por Generar" Then
            Correlativos()
        End If

        Resultado = Globales.Ws.CreateUpdateAperturaCajaEgreso(Txt_codigoapertura.Text, Txt_descripcioncaja.Text, Txt_fecha.Text,
                                                               Txt_montoapertura.Text, Txt_saldoanterior.Text, Txt_totalapertura.Text, False,
                                                               Txt_codigocaja.Text, Dt_creacion.Value, Dt_modificacion.Value, Usuario,
                                                               Txt_saldototal.Text, Txt_montorestante.Text, False, txt_transferencia.Text, txt_transferido.Text)

        ' The service returns "0" on success. The box's previous balance is then set to 0 on the
        ' service, the action is audited and the form is reset for a new opening.
        If Resultado = "0" Then
            Resultado = Globales.Ws.UpdateCajaSaldoAnterior(Txt_codigocaja.Text, 0)
            Call CreateAuditoria(Usuario, Me.Text, "Guardo/Actualizó Apertura de Caja Operativa: " & Txt_codigoapertura.Text, Date.Now, "Agregar/Actualizar", Usuario)
            MensajeLocal(Globales.msg_success, Globales.TipoMensaje.Exito)
            LimpiarControles()
            Correlativos()
            Txt_descripcioncaja.Focus()
            Btn_visualizar_tranf.Enabled = False
        Else
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If

    End Sub

    ''' <summary>
    ''' Fills the form from the first row by column position: 0 number, 1 description, 2 box code, 3
    ''' date, 4 amount, 5 previous balance, 6 total, 7 closed flag, 11/12 balances, 14 transfer, 15
    ''' transferred. A null becomes empty text. With no row, only the editing state is reset and the
    ''' fields keep their contents.
    ''' </summary>
    Public Sub BuscarAperturaCajaOperativa(ByVal Codigo As String)

        DatosBusqueda = Globales.Ws.GetAperturaCajaOperativaSelect(Codigo)

        If DatosBusqueda.Tables(0).Rows.Count > 0 Then

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(0)) = True Then
                Txt_codigoapertura.Text = ""
            Else
                Txt_codigoapertura.Text = CStr(DatosBusqueda.Tables(0).Rows(0).Item(0))
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(1)) = True Then
                Txt_descripcioncaja.Text = ""
            Else
                Txt_descripcioncaja.Text = CStr(DatosBusqueda.Tables(0).Rows(0).Item(1))
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(3)) = True Then
                Txt_fecha.Text = ""
            Else
                Txt_fecha.Text = CStr(DatosBusqueda.Tables(0).Rows(0).Item(3))
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(4)) = True Then
                Txt_montoapertura.Text = ""
            Else
                Txt_montoapertura.Text = CStr(DatosBusqueda.Tables(0).Rows(0).Item(4))
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(5)) = True Then
                Txt_saldoanterior.Text = ""
            Else
                Txt_saldoanterior.Text = CStr(DatosBusqueda.Tables(0).Rows(0).Item(5))
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(6)) = True Then
                Txt_totalapertura.Text = ""
            Else
                Txt_totalapertura.Text = CStr(DatosBusqueda.Tables(0).Rows(0).Item(6))
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(7)) = True Then
                ' A null closed flag counts as open.
                Estatus1 = 0
            Else
                Estatus1 = DatosBusqueda.Tables(0).Rows(0).Item(7)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(11)) = True Then
                Txt_saldototal.Text = ""
            Else
                ' The displayed balance is column 11 minus column 12, with a null 12 read as 0.
                ' For example, 500 and 120 show 380. Sumar at the end of this method recomputes
                ' this field anyway.
                Txt_saldototal.Text = CStr(DatosBusqueda.Tables(0).Rows(0).Item(11) - If(IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(12)), 0, DatosBusqueda.Tables(0).Rows(0).Item(12)))
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(12)) = True Then
                Txt_montorestante.Text = ""
            Else
                Txt_montorestante.Text = CStr(DatosBusqueda.Tables(0).Rows(0).Item(12))
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(14)) = True Then
                txt_transferencia.Text = ""
            Else
                txt_transferencia.Text = CStr(DatosBusqueda.Tables(0).Rows(0).Item(14))
            End If

            'txt_transferido
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(15)) = True Then
                txt_transferido.Text = ""
            Else
                txt_transferido.Text = DatosBusqueda.Tables(0).Rows(0).Item(15)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item(2)) = True Then
                Txt_codigocaja.Text = ""
            Else
                Txt_codigocaja.Text = CStr(DatosBusqueda.Tables(0).Rows(0).Item(2))
            End If

            ' A closed opening can be viewed but not saved. An open one can be saved as an update
            ' because its status is no longer "Por Generar".
            If Estatus1 = 0 Then
                lbl_estatus.Text = "Abierto"
                Btn_Guardar.Enabled = True

            Else
                lbl_estatus.Text = "Cerrado"

                Btn_Guardar.Enabled = False
            End If

            Btn_visualizar_tranf.Enabled = True
            ' Once a record is loaded, only the transfer can be edited; the opening amount is
            ' locked.
            txt_transferencia.ReadOnly = False
            Txt_montoapertura.ReadOnly = True
            txt_transferencia.Focus()
            ' Recomputes the totals from the loaded fields, replacing the total and balance values
            ' read above. A loaded non-zero transfer is added into txt_transferido right away.
            Sumar()
        Else
            Txt_montoapertura.ReadOnly = False
            Btn_Guardar.Enabled = True
            Txt_descripcioncaja.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Opens a non-modal search window for cash boxes. What it does with the selected row is
    ''' handled by that form.
    ''' </summary>
    Private Sub Btn_buscarcaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_buscarcaja.Click
        Dim Msg As New Frm_Busqueda With {.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen,
        .Caso = "CAJAOPERATIVA1",
        .Text = "Buscar Caja Operativa"}
        Msg.Lbl_Buscar.Text = "Código/Nombre"
        Msg.Show()
        Msg.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Same search window, set to the case for boxes that are already open.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Busqueda.Click
        Dim Msg As New Frm_Busqueda With {.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen,
        .Caso = "CAJAOPERATIVAABIERTA",
        .Text = "Buscar Caja Operativa Abierta"}
        Msg.Lbl_Buscar.Text = "Código/Nombre"
        Msg.Show()
        Msg.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Enter in the opening amount jumps straight to the total field.
    ''' </summary>
    Private Sub Txt_montoapertura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_montoapertura.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_totalapertura.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Normalises the amount like the transfer box, with unparsable text becoming 0, and then
    ''' recomputes. Both branches call Sumar so the totals always follow the latest amount.
    ''' </summary>
    Private Sub Txt_montoapertura_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_montoapertura.Leave
        Try
            Txt_montoapertura.Text = CDec(Txt_montoapertura.Text)
            Sumar()
        Catch
            Txt_montoapertura.Text = 0
            Sumar()
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the totals. txt_transferido accumulates, because every call moves the current
    ''' txt_transferencia into it.
    ''' </summary>
    Sub Sumar()
        ' Worked example: amount 100, previous 50, remaining 30, transferido 20, transfer 10. This
        ' gives transferido 30, transfer 0, total 150 and balance 150 - 30 + 30 = 150. If any
        ' conversion fails, the empty Catch stops at that line and later fields keep their old
        ' values.
        Try
            ' An empty amount is turned into 0 so that the CDec below does not fail on empty text.
            If Txt_montoapertura.Text = "" Then
                Txt_montoapertura.Text = 0
            End If

            txt_transferido.Text = ValorDecimal(txt_transferido.Text) + ValorDecimal(txt_transferencia.Text)
            txt_transferencia.Text = 0
            Txt_totalapertura.Text = CDec(Txt_montoapertura.Text) + ValorDecimal(Txt_saldoanterior.Text)
            Txt_saldototal.Text = ValorDecimal(Txt_totalapertura.Text) - ValorDecimal(Txt_montorestante.Text) + ValorDecimal(txt_transferido.Text)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Empty text counts as 0. Any other text goes straight to CDec, which throws if it is not a
    ''' number.
    ''' </summary>
    Private Function ValorDecimal(ByVal Texto As String) As Decimal
        If Texto = "" Then Return 0
        Return CDec(Texto)
    End Function

    ''' <summary>
    ''' Copies the Monto field into the previous-balance box and recomputes, so the total opening
    ''' includes it.
    ''' </summary>
    Sub SaldoAnterior(ByVal Codigo As String)

        Txt_saldoanterior.Text = Monto
        Sumar()

    End Sub

    ''' <summary>
    ''' The answer comes from the Abierta field alone and does not depend on Codigo.
    ''' </summary>
    Public Function CajaAbierta(ByVal Codigo As String) As Boolean

        Return Abierta

    End Function

    ''' <summary>
    ''' Warnings turn the panel red for 10 seconds and successes turn it green for 5 seconds. Any
    ''' other type leaves the panel unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        'tipo = 1 mensaje error 2 = mensaje ok

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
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
    ''' Runs once per message: it hides the panel and stops the timer until the next MensajeLocal
    ''' call.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Btn_visualizar_tranf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_visualizar_tranf.Click

    End Sub

    ''' <summary>
    ''' Opens the cash box form, or brings it to the front if it already exists, and loads the
    ''' current box into it. Nothing happens when no box code is set.
    ''' </summary>
    Private Sub Lbl_aumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_aumento.Click
        If Txt_codigocaja.Text <> "" Then

            If Frm_CajaOperativa.Created = False Then
                Frm_CajaOperativa.StartPosition = FormStartPosition.CenterScreen
                Frm_CajaOperativa.Show()
                Frm_CajaOperativa.BuscarCajaOperativa(Txt_codigocaja.Text)
            Else
                Frm_CajaOperativa.BringToFront()
                Frm_CajaOperativa.BuscarCajaOperativa(Txt_codigocaja.Text)
            End If

        End If
    End Sub


    Private Sub btn_movimientos_Click(sender As Object, e As EventArgs) Handles btn_movimientos.Click


    End Sub

    Private Sub txt_transferencia_TextChanged(sender As Object, e As EventArgs) Handles txt_transferencia.TextChanged

    End Sub
End Class
