' Sets up the loyalty form's redemption options. Each of three checkboxes enables or disables its
' own group of numeric text boxes, and unchecking one resets those boxes to a formatted zero. One
' shared set of handlers covers the numeric boxes on the form: key filtering while typing, Enter
' moving to the next control, and a zero refill when a box is left blank. MensajeLocal shows a red
' or green banner, and Timer1 hides it on its first tick.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Color
Imports DevComponents.DotNetBar

Partial Public Class Frm_Fidelizacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked enables the extra-discount group and its three boxes. Unchecked disables them after
    ''' writing zero with two decimals into each, so the boxes never keep stale values while they
    ''' are greyed out.
    ''' </summary>
    Private Sub Chk_DescAdicionalPorCanje_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_DescAdicionalPorCanje.CheckedChanged
        If Chk_DescAdicionalPorCanje.Checked Then
            GrpBx_DescAdicionalCanje.Enabled = True
            Txt_PorCadaPtoCanje.Enabled = True
            Txt_PorcDescCanje.Enabled = True
            Txt_MaxPorcDescCanje.Enabled = True
        Else
            GrpBx_DescAdicionalCanje.Enabled = False
            Txt_PorCadaPtoCanje.Text = FormatNumber(0, 2)
            Txt_PorcDescCanje.Text = FormatNumber(0, 2)
            Txt_MaxPorcDescCanje.Text = FormatNumber(0, 2)
            Txt_PorCadaPtoCanje.Enabled = False
            Txt_PorcDescCanje.Enabled = False
            Txt_MaxPorcDescCanje.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same enable-or-reset pattern as the discount handler, applied to the
    ''' USD-payment-on-purchase boxes.
    ''' </summary>
    Private Sub Chk_PagoUsdPorCanje_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_PagoUsdPorCanje.CheckedChanged
        If Chk_PagoUsdPorCanje.Checked Then
            GrpBx_PagoEnCompraCanje.Enabled = True
            Txt_PorCadaPtoCanjeFPUsd.Enabled = True
            Txt_MontUsdCanje.Enabled = True
            Txt_MaxMontUsdCanje.Enabled = True
        Else
            GrpBx_PagoEnCompraCanje.Enabled = False
            Txt_PorCadaPtoCanjeFPUsd.Text = FormatNumber(0, 2)
            Txt_MontUsdCanje.Text = FormatNumber(0, 2)
            Txt_MaxMontUsdCanje.Text = FormatNumber(0, 2)
            Txt_PorCadaPtoCanjeFPUsd.Enabled = False
            Txt_MontUsdCanje.Enabled = False
            Txt_MaxMontUsdCanje.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same enable-or-reset pattern, applied to the cash-back boxes.
    ''' </summary>
    Private Sub Chk_CashBack_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_CashBack.CheckedChanged
        If Chk_CashBack.Checked Then
            GrpBx_CashBackCanje.Enabled = True
            Txt_PorCadaPtoCashBackUsd.Enabled = True
            Txt_MontUsdCashBack.Enabled = True
            Txt_MaxMontUsdCashBack.Enabled = True
        Else
            GrpBx_CashBackCanje.Enabled = False
            Txt_PorCadaPtoCashBackUsd.Text = FormatNumber(0, 2)
            Txt_MontUsdCashBack.Text = FormatNumber(0, 2)
            Txt_MaxMontUsdCashBack.Text = FormatNumber(0, 2)
            Txt_PorCadaPtoCashBackUsd.Enabled = False
            Txt_MontUsdCashBack.Enabled = False
            Txt_MaxMontUsdCashBack.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Every numeric box on the form shares this handler, so each one gets the same key-press
    ''' treatment from DecimalPointComa.
    ''' </summary>
    Private Sub Txt_MinPtosCanje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_PorCadaUsdConsumo.KeyPress, Txt_MinConsumo.KeyPress, Txt_MaxPuntosAGanar.KeyPress, Txt_PuntosGanarPorConsumo.KeyPress, Txt_UnidadesProductoSelecionado.KeyPress, Txt_PuntosGanarProdSelecionado.KeyPress, Txt_MaxPorcDescCanje.KeyPress, Txt_PorcDescCanje.KeyPress, Txt_MinPtosCanje.KeyPress, Txt_PorCadaPtoCanje.KeyPress, Txt_PorcDescFidelidad.KeyPress, Txt_PorCadaPtoCanjeFPUsd.KeyPress, Txt_MaxMontUsdCanje.KeyPress, Txt_MontUsdCanje.KeyPress, Txt_PorCadaPtoCashBackUsd.KeyPress, Txt_MaxMontUsdCashBack.KeyPress, Txt_MontUsdCashBack.KeyPress
        DecimalPointComa(sender, e)
    End Sub
    Private Sub Txt_MaxPuntosAGanar_Leave(sender As Object, e As EventArgs) Handles Txt_PorCadaUsdConsumo.Leave, Txt_MinConsumo.Leave, Txt_MaxPuntosAGanar.Leave, Txt_PuntosGanarPorConsumo.Leave, Txt_UnidadesProductoSelecionado.Leave, Txt_PuntosGanarProdSelecionado.Leave, Txt_MaxPorcDescCanje.Leave, Txt_PorcDescCanje.Leave, Txt_MinPtosCanje.Leave, Txt_PorCadaPtoCanje.Leave, Txt_PorcDescFidelidad.Leave, Txt_PorCadaPtoCanjeFPUsd.Leave, Txt_MaxMontUsdCanje.Leave, Txt_MontUsdCanje.Leave, Txt_PorCadaPtoCashBackUsd.Leave, Txt_MaxMontUsdCashBack.Leave, Txt_MontUsdCashBack.Leave
        ' Sender is an Object, so .Text is resolved at run time. Trim makes a box holding only
        ' spaces count as empty, and it is then refilled with a two-decimal zero.
        Dim valor = Len(Trim(sender.Text))
        If valor = 0 Then
            sender.Text = FormatNumber(0, 2)
        End If
    End Sub

    Private Sub Txt_Decimales_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PorCadaUsdConsumo.KeyDown, Txt_MinConsumo.KeyDown, Txt_MaxPuntosAGanar.KeyDown, Txt_PuntosGanarPorConsumo.KeyDown, Txt_UnidadesProductoSelecionado.KeyDown, Txt_PuntosGanarProdSelecionado.KeyDown, Txt_MaxPorcDescCanje.KeyDown, Txt_PorcDescCanje.KeyDown, Txt_MinPtosCanje.KeyDown, Txt_PorCadaPtoCanje.KeyDown, Txt_PorcDescFidelidad.KeyDown, Txt_PorCadaPtoCanjeFPUsd.KeyDown, Txt_MaxMontUsdCanje.KeyDown, Txt_MontUsdCanje.KeyDown, Txt_PorCadaPtoCashBackUsd.KeyDown, Txt_MaxMontUsdCashBack.KeyDown, Txt_MontUsdCashBack.KeyDown
        ' SoloNum runs on every key, Enter included, before the Enter check below.
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            ' The arguments are forward, tab-stop controls only, nested containers included,
            ' wrapping to the first control after the last. Handled stops any further handling of
            ' the Enter key.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            e.Handled = True
        End If
    End Sub

    'Funciones
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        ' Only the warning and success values of Globales.TipoMensaje are handled. Any other Tipo
        ' shows nothing and leaves the banner as it was. Both cases differ only in background
        ' colour: red for a warning, green for success.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' The interval is set to 5000 milliseconds, so the tick that hides the banner
                ' comes about five seconds after it appears.
                Timer1.Interval = 5000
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
    ''' Hides the banner and stops the timer on its first tick, so each message is shown once and
    ''' does not repeat.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

End Class
