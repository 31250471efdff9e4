' Runs the Z closing of the cash register for the current opening and till, and handles keyboard
' movement and drill-down links on the count form. Btn_Guardar_Click checks through Ws that the
' closing may proceed and totals the expected and counted fields in Panel1. It asks for
' authorization when Label2 reads "Negativo", stamps the comment into DataArqueo and then calls
' CerrarZ. CerrarZ sends DataArqueo to Ws and, on success, audits the save and opens the closing
' report. The KeyDown handlers chain the entry fields on Enter, and the links open Frm_ListaMov
' for one payment type.
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data.Odbc

Imports System.Linq

Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Goes from a Ws precondition, to confirmation, to the optional negative-difference
    ''' authorization, to saving through CerrarZ. Leaving at any point before CerrarZ saves nothing
    ''' and leaves Btn_Guardar enabled.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' This Ws check runs before any confirmation or summing. When it returns False, nothing is
        ' read or sent and the user is told the count is still missing.
        If Ws.NORVALOR_CIERRE_Z_VerificaCantCierresX(CodApertura, CodCaja) = False Then
            My.Forms.FrmMensaje_SoloAceptar.Show("Falta realizar el arqueo de caja", Globales.msg_app_error)
            Exit Sub
        End If

        If My.Forms.FrmMensaje_AceptarCancelar.Show("¿DESEA EJECUTAR EL CIERRE DE CAJA?", "Información del Sistema") = DialogResult.OK Then

            ' The two totals only decide whether a zero-total closing may skip authorization; this
            ' handler sends neither of them anywhere. TeoricosLeidos starts True and turns False
            ' only when the expected sum throws.
            Dim SumaTeoricos As Decimal = 0
            Dim SumaFisicos As Decimal = 0
            Dim TeoricosLeidos As Boolean = True

            Try
                ' The expected total adds only fields tagged "T" whose upper-cased name is in
                ' ListaTxt_TeoricosArqueable. Any failure, such as a TextBox in Panel1 with no Tag
                ' or a text CDec cannot read, leaves SumaTeoricos at 0 and marks it as not read.
                SumaTeoricos = Me.Panel1.Controls.OfType(Of TextBox)().Where(Function(T) (T.Tag.ToString() = "T") And ListaTxt_TeoricosArqueable.Contains(UCase(T.Name))).Sum(Function(T) CDec(T.Text))
            Catch ex As Exception
                TeoricosLeidos = False
            End Try
            Try
                ' The counted total adds enabled TextBoxes tagged "A", so a disabled field is left
                ' out even if it holds a value. For example, enabled "A" fields of 100 and 50 plus
                ' a disabled 30 give 150. On any failure the exception is swallowed and
                ' SumaFisicos stays 0, with no flag like TeoricosLeidos, so it then counts as a
                ' zero total in the check below.
                SumaFisicos = Me.Panel1.Controls.OfType(Of TextBox)().Where(Function(T) (T.Tag.ToString() = "A") And T.Enabled).Sum(Function(T) CDec(T.Text))
            Catch ex As Exception
            End Try

            ' Both totals are compared after rounding to two decimals, so 0.004 counts as zero.
            ' When both are zero and the expected total was read, the negative-difference approval
            ' is skipped and the closing goes ahead.
            If Not TeoricosLeidos OrElse Not (FormatNumber(SumaFisicos, 2) = 0 And FormatNumber(SumaTeoricos, 2) = 0) Then

                ' The negative branch depends on the text Label2 shows, not on SumaTeoricos or
                ' SumaFisicos. Any other text goes straight to saving without authorization.
                If Label2.Text = "Negativo" Then '---- CIERRE NEGATIVO CON TRANSACCIONES

                    ' Cancelling this second confirmation ends the handler with nothing saved.
                    If My.Forms.FrmMensaje_AceptarCancelar.Show("Se realizara el cierre de caja con una diferencia negativa ¿Desea continuar?", "Información del Sistema") = DialogResult.OK Then

                        ' Both branches set Caso to "CERRAR_EN_NEGATIVO" before the modal call. An
                        ' instance that already exists is hidden first, because ShowDialog refuses
                        ' a form that is already visible.
                        If Not My.Forms.Frm_Autorizacion.Created Then
                            My.Forms.Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                            My.Forms.Frm_Autorizacion.Caso = "CERRAR_EN_NEGATIVO"
                            My.Forms.Frm_Autorizacion.ShowDialog()
                            My.Forms.Frm_Autorizacion.TopMost = True
                        Else
                            My.Forms.Frm_Autorizacion.Hide()
                            My.Forms.Frm_Autorizacion.Caso = "CERRAR_EN_NEGATIVO"
                            ' Clearing Autorizado here keeps a value left from an earlier showing
                            ' from carrying over. The branch above does not clear it.
                            Autorizado = False
                            My.Forms.Frm_Autorizacion.ShowDialog()
                            My.Forms.Frm_Autorizacion.TopMost = True
                        End If

                        ' Autorizado is read after the modal dialog returns. False ends the
                        ' handler without saving.
                        If Autorizado = False Then
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If

                End If

            End If
            ' Every row of the CIERRE table gets the same comment text before SumaArqueo runs. If
            ' DataArqueo has no CIERRE table, the name lookup gives Nothing and the swallowed
            ' exception also skips SumaArqueo, yet the closing still goes on.
            Try
                If DataArqueo.Tables.Count > 0 Then
                    If DataArqueo.Tables("CIERRE").Rows.Count > 0 Then
                        For Each ro As DataRow In DataArqueo.Tables("CIERRE").Rows
                            ro("Comentario") = Txt_Comentarios.Text
                        Next
                    End If
                End If
                SumaArqueo()
            Catch ex As Exception
            End Try
            ' The progress display opened here is closed by CerrarSplashRobusto on every later
            ' path, both inside CerrarZ and after it returns.
            Globales.Show_Progress(msg_processing, 30)

            ' Btn_Guardar stays disabled while CerrarZ runs, but CerrarZ toggles it itself. On
            ' failure it is enabled again below before leaving, so the user can retry.
            Btn_Guardar.Enabled = False
            If CerrarZ() = True Then
                Try
                    ' Closing the splash is repeated along each path, and each call is wrapped so
                    ' that a failure to close the progress display cannot break the flow.
                    CerrarSplashRobusto()
                Catch ex As Exception
                End Try
            Else

                Try
                    CerrarSplashRobusto()
                Catch ex As Exception
                End Try

                Btn_Guardar.Enabled = True
                Exit Sub
            End If
            Try
                CerrarSplashRobusto()
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the web call answers "0". Any other answer is logged and shown as the
    ''' error text, and an exception is reported the same way; both return False. A report failure
    ''' after a successful save does not change the True result.
    ''' </summary>
    Private Function CerrarZ() As Boolean
        Try
            Dim Resp As String = ""
            ' Lbl_NumCierre.Text is passed as both the first and seventh argument. The whole
            ' DataArqueo dataset goes along with the vendor data and Orden, with the comment
            ' already stamped into CIERRE.
            Resp = Ws.CreateCierreDeCajaZ_Trans(Lbl_NumCierre.Text, CodApertura, CodCaja, CodigoVendedorPOS, NombreVendedorPOS, Orden, Lbl_NumCierre.Text, DataArqueo)

            If Resp = "0" Then
                ' An audit entry is written only after the service confirms the save with "0".
                CreateAuditoria(Usuario, "Cierre de Caja", "Guardo Cierre de Caja: " + CodApertura, Date.Now, "Cierre de caja", Usuario)

                Try
                    CerrarSplashRobusto()
                Catch ex As Exception
                End Try
                ' The button is enabled before the modal success message and the report, then
                ' disabled again before returning True. After a successful closing it therefore
                ' ends disabled, and Btn_Guardar_Click does not enable it again.
                Btn_Guardar.Enabled = True
                My.Forms.FrmMensaje_SoloAceptar.Show("Cierre de caja ejecutado satisfactoriamente", "Información del Sistema")

                Try
                    Data_Reporte = Nothing
                    Reporte = "CIERRE"
                    Dim data As New DataSet
                    ' The closing data is fetched again from Ws, with CodApertura as both the
                    ' first and third argument. A copy is stored in the shared Data_Reporte,
                    ' together with Reporte = "CIERRE", before the report form is built.
                    data = Globales.Ws.GetCierreCajaSelect(CodApertura, CodCaja, CodApertura).Copy
                    Data_Reporte = data
                    Dim Frm As New ReportsLaunch
                    ' A newly constructed form is not yet created, so the first branch runs. Show
                    ' opens the form without a modal wait and CerrarZ goes on at once.
                    If Frm.Created = False Then
                        Frm.Show()
                    Else
                        Frm.Close()
                        Frm.Show()
                    End If
                Catch ex As Exception
                    ' A report failure does not undo the saved closing. The user is pointed to the
                    ' BackOffice and may choose to see the full exception text.
                    My.Forms.FrmMensaje_SoloAceptar.Show("En estos momentos no es posible el reporte de cierre de caja, por favor intente generar el mismo a traves del BackOffice", "Información del Sistema")
                    If My.Forms.FrmMensaje_AceptarCancelar.Show("¿DESEA VISUALIZAR EL MENSAJE DEL SISTEMA?", "Información del Sistema") = DialogResult.OK Then
                        My.Forms.FrmMensaje_SoloAceptar.Show(ex.ToString(), "Información del Sistema")
                    End If
                End Try

                Try
                    CerrarSplashRobusto()
                Catch ex As Exception
                End Try
                Btn_Guardar.Enabled = False
                Return True
            Else
                Try
                    CerrarSplashRobusto()
                Catch ex As Exception
                End Try
                Btn_Guardar.Enabled = True
                Try
                    ' Logging is wrapped so that a logging failure still lets the error message
                    ' reach the user.
                    ErrorLog(Resp.ToString())
                Catch ex As Exception
                End Try
                My.Forms.FrmMensaje_SoloAceptar.Show("Error guardando cierre de caja, por favor verifique " + Resp.ToString(), Globales.msg_app_error)

                Return False
            End If

        Catch ex As Exception
            ' Any exception from the web call or audit lands here. The button is enabled again so
            ' the closing can be retried.
            My.Forms.FrmMensaje_SoloAceptar.Show(ex.ToString(), Globales.msg_app_error)

            Btn_Guardar.Enabled = True
            Try
                ErrorLog(ex.ToString())
            Catch
            End Try
            Try
                CerrarSplashRobusto()
            Catch ex1 As Exception
            End Try
            Return False
        End Try
    End Function

    ''' <summary>
    ''' SoloNum sees every key before the Enter check. Enter is marked handled and moves focus along
    ''' the main chain: cash, dollars, euros, pesos, debit, credit, USD card, transfer, USD
    ''' transfer, Merchant, Megasoft, PagoMovil, BioPago, Cashea, GiftCard, credit-note payment, nc,
    ''' fc, ret, Egresos, then Comentarios.
    ''' </summary>
    Private Sub txt_efectivo1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Efectivo1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Dolares1.Focus()
        End If
    End Sub

    Private Sub txt_Dolares1_KeyDown_1(sender As Object, e As KeyEventArgs) Handles Txt_Dolares1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Euros1.Focus()
        End If
    End Sub

    Private Sub txt_euro1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Euros1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Pesos1.Focus()
        End If
    End Sub

    Private Sub Txt_Pesos1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Pesos1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_TarjDebito1.Focus()
        End If
    End Sub

    Private Sub txt_tdeb1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TarjDebito1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_TarjCredito1.Focus()
        End If
    End Sub

    Private Sub txt_tcred1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TarjCredito1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_TarjetaUSD1.Focus()
        End If
    End Sub

    Private Sub Txt_TarjetaUSD1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TarjetaUSD1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Transferencia1.Focus()
        End If
    End Sub

    Private Sub txt_transf1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Transferencia1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_TransferenciaUSD1.Focus()
        End If
    End Sub

    Private Sub txt_transUSD1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TransferenciaUSD1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Merchant1.Focus()
        End If
    End Sub

    Private Sub Txt_Merchant1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Merchant1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Megasoft1.Focus()
        End If
    End Sub

    Private Sub Txt_Megasoft1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Megasoft1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagoMovil1.Focus()
        End If
    End Sub

    Private Sub Txt_PagoMovil1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PagoMovil1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_BioPago1.Focus()
        End If
    End Sub

    Private Sub Txt_BioPago1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_BioPago1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Cashea1.Focus()
        End If
    End Sub

    Private Sub Txt_Cashea1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cashea1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_GiftCard1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' GiftCard jumps straight to Txt_PagoNotaCred1, so Enter from the main chain never reaches the
    ''' wallet group.
    ''' </summary>
    Private Sub Txt_GiftCard1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_GiftCard1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagoNotaCred1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' None of the handlers here moves focus into Txt_Wallet1. From it, Enter walks through coupon,
    ''' loyalty points, corporate benefit, e-commerce and other payment forms.
    ''' </summary>
    Private Sub Txt_Wallet1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Wallet1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Cupon1.Focus()
        End If
    End Sub

    Private Sub Txt_Cupon1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cupon1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagoPtosFidelidad1.Focus()
        End If
    End Sub

    Private Sub Txt_PagoPtosFidelidad1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PagoPtosFidelidad1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_BeneficioCorporativo1.Focus()
        End If
    End Sub

    Private Sub Txt_BeneficioCorporativo1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_BeneficioCorporativo1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagosEcommerce1.Focus()
        End If
    End Sub

    Private Sub Txt_PagosEcommerce1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PagosEcommerce1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_OtrasFormasPago1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The wallet group rejoins the main chain at Txt_PagoNotaCred1.
    ''' </summary>
    Private Sub Txt_OtrasFormasPago1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_OtrasFormasPago1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagoNotaCred1.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Txt_transEUROS1 leads to Txt_transPESOS1, which rejoins at Txt_PagoNotaCred1. As with
    ''' Txt_Wallet1, no handler here moves focus into it.
    ''' </summary>
    Private Sub Txt_transEUROS1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_transEUROS1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_transPESOS1.Focus()
        End If
    End Sub

    Private Sub Txt_transPESOS1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_transPESOS1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_PagoNotaCred1.Focus()
        End If
    End Sub

    Private Sub txt_Pagocnc1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PagoNotaCred1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            txt_nc1.Focus()
        End If
    End Sub


    ''' <summary>
    ''' With ManejaSaldoAfavor on, Enter passes through Txt_Anticipo1 before txt_fc1; otherwise
    ''' Txt_Anticipo1 is skipped. The setting is read on each Enter.
    ''' </summary>
    Private Sub txt_nc1_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_nc1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = True Then
                Txt_Anticipo1.Focus()
            Else
                txt_fc1.Focus()
            End If
        End If
    End Sub

    Private Sub Txt_Anticipo1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Anticipo1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            txt_fc1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The chain ends at Txt_Comentarios, whose text is copied into every CIERRE row on save.
    ''' </summary>
    Private Sub txt_egresos1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Egresos1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Comentarios.Focus()
        End If
    End Sub

    Private Sub txt_fc1_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_fc1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            txt_ret1.Focus()
        End If
    End Sub

    Private Sub txt_ret1_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_ret1.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Egresos1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each link opens the default Frm_ListaMov instance modally, passing CodApertura,
    ''' CodigoVendedorPOS and NroTurno with TipoReporte "Z", and Caso chooses the payment type
    ''' listed. If that instance already reports Created, the click does nothing.
    ''' </summary>
    Private Sub lnk_efectivo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_efectivo.LinkClicked
        If Not My.Forms.Frm_ListaMov.Created = True Then
            My.Forms.Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            My.Forms.Frm_ListaMov.Caso = "Efectivo"
            My.Forms.Frm_ListaMov.CodApertura = CodApertura
            My.Forms.Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            My.Forms.Frm_ListaMov.NroTurno = NroTurno
            My.Forms.Frm_ListaMov.TipoReporte = "Z"
            My.Forms.Frm_ListaMov.ShowDialog()
        End If


    End Sub

    ''' <summary>
    ''' The dollar, euro and peso links share Caso "Efectivo OM" and differ only in TipoMoneda. The
    ''' other links here do not set TipoMoneda.
    ''' </summary>
    Private Sub lnk_Dolares_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_Dolares.LinkClicked
        If Not My.Forms.Frm_ListaMov.Created = True Then
            My.Forms.Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            My.Forms.Frm_ListaMov.Caso = "Efectivo OM"
            My.Forms.Frm_ListaMov.TipoMoneda = "DOLARES"
            My.Forms.Frm_ListaMov.CodApertura = CodApertura
            My.Forms.Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            My.Forms.Frm_ListaMov.NroTurno = NroTurno
            My.Forms.Frm_ListaMov.TipoReporte = "Z"
            My.Forms.Frm_ListaMov.ShowDialog()
        End If

    End Sub

    Private Sub lnk_Euro_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_Euro.LinkClicked
        If Not My.Forms.Frm_ListaMov.Created = True Then
            My.Forms.Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            My.Forms.Frm_ListaMov.Caso = "Efectivo OM"
            My.Forms.Frm_ListaMov.TipoMoneda = "EUROS"
            My.Forms.Frm_ListaMov.CodApertura = CodApertura
            My.Forms.Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            My.Forms.Frm_ListaMov.NroTurno = NroTurno
            My.Forms.Frm_ListaMov.TipoReporte = "Z"
            My.Forms.Frm_ListaMov.ShowDialog()
        End If

    End Sub

    Private Sub lnk_Pesos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_Pesos.LinkClicked
        If Not My.Forms.Frm_ListaMov.Created = True Then
            My.Forms.Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            My.Forms.Frm_ListaMov.Caso = "Efectivo OM"
            My.Forms.Frm_ListaMov.TipoMoneda = "PESOS"
            My.Forms.Frm_ListaMov.CodApertura = CodApertura
            My.Forms.Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            My.Forms.Frm_ListaMov.NroTurno = NroTurno
            My.Forms.Frm_ListaMov.TipoReporte = "Z"
            My.Forms.Frm_ListaMov.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' The debit and credit links differ only in Caso, "Tarjeta débito" versus "Tarjeta crédito".
    ''' </summary>
    Private Sub lnk_tdeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_tdeb.LinkClicked
        If Not My.Forms.Frm_ListaMov.Created = True Then
            My.Forms.Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            My.Forms.Frm_ListaMov.Caso = "Tarjeta débito"
            My.Forms.Frm_ListaMov.CodApertura = CodApertura
            My.Forms.Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            My.Forms.Frm_ListaMov.NroTurno = NroTurno
            My.Forms.Frm_ListaMov.TipoReporte = "Z"
            My.Forms.Frm_ListaMov.ShowDialog()
        End If
    End Sub

    Private Sub lnk_tcred_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_tcred.LinkClicked
        If Not My.Forms.Frm_ListaMov.Created = True Then
            My.Forms.Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            My.Forms.Frm_ListaMov.Caso = "Tarjeta crédito"
            My.Forms.Frm_ListaMov.CodApertura = CodApertura
            My.Forms.Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            My.Forms.Frm_ListaMov.NroTurno = NroTurno
            My.Forms.Frm_ListaMov.TipoReporte = "Z"
            My.Forms.Frm_ListaMov.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' This card link uses Caso "Tarjeta OM" without setting TipoMoneda, unlike the foreign-cash
    ''' links.
    ''' </summary>
    Private Sub lnk_tarjUSD_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_tarjUSD.LinkClicked
        If Not My.Forms.Frm_ListaMov.Created = True Then
            My.Forms.Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            My.Forms.Frm_ListaMov.Caso = "Tarjeta OM"
            My.Forms.Frm_ListaMov.CodApertura = CodApertura
            My.Forms.Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            My.Forms.Frm_ListaMov.NroTurno = NroTurno
            My.Forms.Frm_ListaMov.TipoReporte = "Z"
            My.Forms.Frm_ListaMov.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' The transfer link passes Caso "Transferencia". No link here opens the list for the other
    ''' payment fields.
    ''' </summary>
    Private Sub lnl_transf_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnl_transf.LinkClicked
        If Not My.Forms.Frm_ListaMov.Created = True Then
            My.Forms.Frm_ListaMov.StartPosition = FormStartPosition.CenterScreen
            My.Forms.Frm_ListaMov.Caso = "Transferencia"
            My.Forms.Frm_ListaMov.CodApertura = CodApertura
            My.Forms.Frm_ListaMov.CodigoVendedorPOS = CodigoVendedorPOS
            My.Forms.Frm_ListaMov.NroTurno = NroTurno
            My.Forms.Frm_ListaMov.TipoReporte = "Z"
            My.Forms.Frm_ListaMov.ShowDialog()
        End If

    End Sub


End Class
