' Checks and collects the caja configuration entered on the Frm_Caja form before it is saved.
' ValidarGuardar walks the form's controls in a fixed order. On the first empty or unselected
' required field it shows a warning through MensajeLocal, moves focus to that control and returns
' False, so the user sees one problem at a time. LlenarDatosAGuardar copies the control values
' into row 0 of the "General" and "Correlativos" tables of the shared DatosCaja data set, updating
' that row when it exists and adding it otherwise. When DatosCaja has no tables, it is first
' replaced with the result of Ws.GetInfoCajaByCodigo.
Imports System.IO.Ports
Imports NORVALOR_ComponentesVisuales

Partial Public Class Frm_Caja
    Inherits Form

#Region "FUNCIONES"

    ''' <summary>
    ''' Returns True only when every required field is filled. Most checks only test for empty text
    ''' or no selection, not for numeric format or ranges. The order of the If/ElseIf chain is the
    ''' order in which the user is sent to fix fields, so moving a branch changes which error
    ''' appears first.
    ''' </summary>
    Private Function ValidarGuardar() As Boolean
        ' TextLength counts raw characters, so a name of only spaces passes here. The later checks
        ' use Trim and reject that case.
        If Txt_NomCaja.TextLength = 0 Then
            MensajeLocal("Debe ingresar un nombre de la caja", Globales.TipoMensaje.Advertencia)
            Txt_NomCaja.Focus()
            Return False

        ElseIf Txt_Departamento.TextLength = 0 Then
            MensajeLocal("Debe ingresar un departamento", Globales.TipoMensaje.Advertencia)
            Txt_Departamento.Focus()
            Return False
        ElseIf Txt_SerieSap.TextLength = 0 Then
            MensajeLocal("Debe ingresar una serie SAP", Globales.TipoMensaje.Advertencia)
            Txt_SerieSap.Focus()
            Return False
        ElseIf Cbo_impresora.Text = "" Then
            MensajeLocal("Debe ingresar el submodelo de impresora", Globales.TipoMensaje.Advertencia)
            Cbo_impresora.Focus()
            Return False
        ElseIf cbo_submodeloImpresora.Text = "" Then
            MensajeLocal("Debe ingresar el submodelo de impresora", Globales.TipoMensaje.Advertencia)
            cbo_submodeloImpresora.Focus()
            Return False
        ElseIf Cbo_Puerto.Text = "" Then
            MensajeLocal("Debe ingresar el número de puerto de la impresora", Globales.TipoMensaje.Advertencia)
            ' For combo boxes the list is also opened, so the user sees the valid choices right
            ' away instead of just a focused box.
            Cbo_Puerto.DroppedDown = True
            Cbo_Puerto.Focus()
            Return False
        ElseIf txt_serial.TextLength = 0 Then
            MensajeLocal("Debe ingresar el serial de la impresora fiscal", Globales.TipoMensaje.Advertencia)
            txt_serial.Focus()
            Return False
        Else

            ' Gateway fields are required only while the gateway box is checked. When it is
            ' unchecked, the Sitef text boxes may stay empty and are still written by
            ' LlenarDatosAGuardar.
            If Chk_PasarelaPago.Checked Then

                ' SelectedIndex -1 means nothing is chosen. This is tested first, so the
                ' SelectedValue comparison below always sees a selected item.
                If Cbo_TipoPasarela.SelectedIndex = -1 Then
                    MensajeLocal("Debe seleccionar el tipo de pasarela de pago", Globales.TipoMensaje.Advertencia)
                    Cbo_TipoPasarela.DroppedDown = True
                    Cbo_TipoPasarela.Focus()
                    Return False
                End If

                ' Only the "S" gateway type needs the Sitef code, user, password and voucher-print
                ' mode. Any other type passes with those fields empty. The same "S" test sets
                ' ManejaSitef when saving.
                If Cbo_TipoPasarela.SelectedValue = "S" Then

                    ' Trim makes a value of only spaces count as empty. For example, "   " has a
                    ' trimmed length of 0 and is rejected.
                    If Txt_CodCajaSitef.Text.Trim.Length = 0 Then
                        MensajeLocal("Debe ingresar el código de caja para la pasarela de pago", Globales.TipoMensaje.Advertencia)
                        Txt_CodCajaSitef.Focus()
                        Return False
                    End If

                    If Txt_UsuarioSitef.Text.Trim.Length = 0 Then
                        MensajeLocal("Debe ingresar el usuario para la pasarela de pago", Globales.TipoMensaje.Advertencia)
                        Txt_UsuarioSitef.Focus()
                        Return False
                    End If

                    If Txt_PasswordSitef.Text.Trim.Length = 0 Then
                        MensajeLocal("Debe ingresar la contraseña para la pasarela de pago", Globales.TipoMensaje.Advertencia)
                        Txt_PasswordSitef.Focus()
                        Return False
                    End If

                    ' The voucher print mode must be picked from the list. Typed text does not
                    ' count, because only SelectedIndex is checked.
                    If Cbo_ImpresionVoucherSitef.SelectedIndex = -1 Then
                        MensajeLocal("Debe seleccionar el tipo de impresión del voucher", Globales.TipoMensaje.Advertencia)
                        Cbo_ImpresionVoucherSitef.DroppedDown = True
                        Cbo_ImpresionVoucherSitef.Focus()
                        Return False
                    End If
                End If
            End If

            ' Starts as "" so that an unselected voucher printer compares false against "3" and
            ' "4" below, instead of comparing Nothing.
            Dim CodImpresoraVoucher As String = ""
            If Not IsNothing(Cbo_ImpresoraVoucher.SelectedValue) Then CodImpresoraVoucher = Cbo_ImpresoraVoucher.SelectedValue

            ' The ticket route is needed when the printer model is "Ticket" or the voucher printer
            ' code is "3" or "4". For example, model "Ticket" with an empty route fails here.
            ' Model "Fiscal" with voucher code "1" and an empty route does not need it and moves
            ' on. Because this is If/ElseIf, the receipts printer check below runs only when this
            ' branch is not taken.
            If (Cbo_impresora.Text = "Ticket" Or
                (CodImpresoraVoucher = "3" Or CodImpresoraVoucher = "4")) AndAlso Len(Trim(Txt_RutaTickera.Text)) = 0 Then
                MensajeLocal("Debe ingresar la ruta de la impresora", Globales.TipoMensaje.Advertencia)
                Txt_RutaTickera.Focus()
                Return False
            ElseIf Len(Trim(Txt_ImpresoraRecibos.Text)) = 0 Then
                MensajeLocal("Debe ingresar la ruta de la impresora", Globales.TipoMensaje.Advertencia)
                Txt_ImpresoraRecibos.Focus()
                Return False

            Else

                ' Scale checks run only when a scale is marked as connected. None of them returns
                ' True, so a valid scale setup still falls through to the counter checks below.
                If Chk_Balanza.Checked Then
                    If Len(Trim(Cbo_PuertoBalanza.Text)) = 0 Then
                        MensajeLocal("Debe ingresar el número de puerto de la balanza", Globales.TipoMensaje.Advertencia)
                        Cbo_PuertoBalanza.DroppedDown = True
                        Cbo_PuertoBalanza.Focus()
                        Return False
                    ElseIf Trim(Cbo_PuertoBalanza.Text) = Trim(Cbo_Puerto.Text) And Not ListaImpresorasNF.Contains(UCase(Cbo_impresora.Text)) Then
                        MensajeLocal("El número de puerto de la balanza y la impresora no pueden ser iguales,porfavor verifique", Globales.TipoMensaje.Advertencia)
                        Cbo_PuertoBalanza.DroppedDown = True
                        Cbo_PuertoBalanza.Focus()
                        Return False

                    ElseIf Cbo_ModeloBalanza.SelectedIndex <= -1 Then
                        MensajeLocal("Debe seleccionar un modelo de balanza", Globales.TipoMensaje.Advertencia)
                        Cbo_ModeloBalanza.DroppedDown = True
                        Cbo_ModeloBalanza.Focus()
                        Return False

                    End If
                End If

                ' These three combo boxes are checked by their Text, so any typed value passes.
                ' Only an empty box is rejected.
                If cbo_factura.Text = "" Then
                    MensajeLocal("Debe indicar si la caja emitira facturas a crédito", Globales.TipoMensaje.Advertencia)
                    cbo_factura.Focus()
                    Return False
                ElseIf cbo_fecha.Text = "" Then
                    MensajeLocal("Debe indicar si la caja validara la fecha de nacimiento del cliente al emitir la factura", Globales.TipoMensaje.Advertencia)
                    cbo_fecha.Focus()
                    Return False
                ElseIf cbo_vendedor.Text = "" Then
                    MensajeLocal("Debe indicar si la caja solicitara el vendedor al emitir la factura", Globales.TipoMensaje.Advertencia)
                    cbo_vendedor.Focus()
                    Return False
                ElseIf Len(Trim(Txt_CorteZ.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el ticket fiscal", Globales.TipoMensaje.Advertencia)
                    Txt_CorteZ.Focus()
                    Return False
                ElseIf Len(Trim(Txt_CierreX.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de Cierre actual", Globales.TipoMensaje.Advertencia)
                    Txt_CierreX.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NumInicialFact.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número inicial de factura", Globales.TipoMensaje.Advertencia)
                    Txt_NumInicialFact.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NumActualFact.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número actual de factura", Globales.TipoMensaje.Advertencia)
                    Txt_NumActualFact.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NumFinalFact.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número final de factura", Globales.TipoMensaje.Advertencia)
                    Txt_NumFinalFact.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroInicialNC.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número inicial de nota de crédito", Globales.TipoMensaje.Advertencia)
                    Txt_NroInicialNC.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroActualNC.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número actual de nota de crédito", Globales.TipoMensaje.Advertencia)
                    Txt_NroActualNC.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroFinalNC.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número final de nota de crédito", Globales.TipoMensaje.Advertencia)
                    Txt_NroFinalNC.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroInicialND.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número inicial de nota de debito", Globales.TipoMensaje.Advertencia)
                    Txt_NroInicialND.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroActualND.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número actual de nota de debito", Globales.TipoMensaje.Advertencia)
                    Txt_NroActualND.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroFinalND.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número final de nota de debito", Globales.TipoMensaje.Advertencia)
                    Txt_NroFinalND.Focus()
                    Return False
                ElseIf Len(Trim(Txt_CodSeriePOS.Text)) = 0 Then
                    MensajeLocal("Debe ingresar un código de serie", Globales.TipoMensaje.Advertencia)
                    Txt_CodSeriePOS.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NumSerieFactPOS.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de serie de factura", Globales.TipoMensaje.Advertencia)
                    Txt_NumSerieFactPOS.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NumFactPOS.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de factura POS", Globales.TipoMensaje.Advertencia)
                    Txt_NumFactPOS.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NumSerieNCPOS.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de serie de Nota de credito", Globales.TipoMensaje.Advertencia)
                    Txt_NumSerieNCPOS.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NumNCPOS.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de Nota de credito POS", Globales.TipoMensaje.Advertencia)
                    Txt_NumNCPOS.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NumSerieNDPOS.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de serie de Nota de debito", Globales.TipoMensaje.Advertencia)
                    Txt_NumSerieNDPOS.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NumNDPOS.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de Nota de debito POS", Globales.TipoMensaje.Advertencia)
                    Txt_NumNDPOS.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroPaseBoveda.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número traslado a boveda", Globales.TipoMensaje.Advertencia)
                    Txt_NroPaseBoveda.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroReciboCobro.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de recibo de cobro", Globales.TipoMensaje.Advertencia)
                    Txt_NroReciboCobro.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroReciboAnticipo.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de recibo de anticipo", Globales.TipoMensaje.Advertencia)
                    Txt_NroReciboAnticipo.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroCotizacion.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de cotizacion", Globales.TipoMensaje.Advertencia)
                    Txt_NroCotizacion.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroFactura_NF.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de factura NF", Globales.TipoMensaje.Advertencia)
                    Txt_NroFactura_NF.Focus()
                    Return False
                ElseIf Len(Trim(Txt_NroNC_NF.Text)) = 0 Then
                    MensajeLocal("Debe ingresar el número de Nota de credito NF", Globales.TipoMensaje.Advertencia)
                    Txt_NroNC_NF.Focus()
                    Return False
                Else
                    Return True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Copies every control's value into DatosCaja without any checks of its own, so empty or
    ''' invalid values are written as they stand. Only row 0 of each table is read or written. Any
    ''' other rows are left untouched.
    ''' </summary>
    Private Sub LlenarDatosAGuardar()
        ' Having any table is taken to mean that the "General" and "Correlativos" tables both
        ' exist, because they are indexed by name below without a check.
        If DatosCaja.Tables.Count > 0 Then
            Dim TipoPasarelaPagoSeleccionada As String = ""
            ' With no gateway type chosen, the stored type is "", so ManejaSitef becomes False
            ' even if the gateway box is checked.
            If Cbo_TipoPasarela.SelectedIndex > -1 Then TipoPasarelaPagoSeleccionada = Cbo_TipoPasarela.SelectedValue

            ' An existing row is edited in place, which in ADO.NET marks it Modified. The Else
            ' branch builds and adds a new row, which is marked Added. Both branches set the same
            ' columns, so a new column must be added to both.
            If DatosCaja.Tables("General").Rows.Count > 0 Then
                DatosCaja.Tables("General").Rows.Item(0).Item("CodCaja") = Txt_CodCaja.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("NomCaja") = Txt_NomCaja.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("Departamento") = Txt_Departamento.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("SerieSAP") = Txt_SerieSap.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("ModeloImpresora") = Cbo_impresora.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("SubModeloImpresora") = cbo_submodeloImpresora.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("PuertoImpresora") = Cbo_Puerto.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("SerialImpresora") = txt_serial.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("FacturaCredito") = cbo_factura.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("ValidarFechaN") = cbo_fecha.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("SolicitarVendedor") = cbo_vendedor.Text
                ' Check boxes are stored as Boolean values, while the yes/no combo boxes above are
                ' stored as their displayed text.
                DatosCaja.Tables("General").Rows.Item(0).Item("IGTF") = Chk_IGTF.Checked
                ' An empty voucher printer selection is written as DBNull. This is unlike the
                ' validation above, which treats it as "".
                DatosCaja.Tables("General").Rows.Item(0).Item("ImpresoraVoucher") = If(Cbo_ImpresoraVoucher.SelectedValue, DBNull.Value)
                DatosCaja.Tables("General").Rows.Item(0).Item("CodCajaERP") = txt_CodCajaERP.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("Merchant") = Chk_MerchantCaja.Checked
                DatosCaja.Tables("General").Rows.Item(0).Item("TipoProceso") = Cbo_Tipo_Proceso.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("RutaTickera") = Txt_RutaTickera.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("ImpresoraReportes") = Txt_ImpresoraRecibos.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("BalanzaConectada") = Chk_Balanza.Checked
                DatosCaja.Tables("General").Rows.Item(0).Item("PuertoBalanza") = Cbo_PuertoBalanza.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("RFID") = Chk_RFID.Checked
                ' An unselected scale model is stored as DBNull rather than "".
                DatosCaja.Tables("General").Rows.Item(0).Item("CodModeloBalanza") = If(Cbo_ModeloBalanza.SelectedValue, DBNull.Value)
                DatosCaja.Tables("General").Rows.Item(0).Item("CasheaMegasoft") = Chk_CasheaMegaSoft.Checked
                DatosCaja.Tables("General").Rows.Item(0).Item("PasarelaPago") = Chk_PasarelaPago.Checked
                DatosCaja.Tables("General").Rows.Item(0).Item("TipoPasarelaPago") = TipoPasarelaPagoSeleccionada
                ' ManejaSitef is derived, not entered. It is True only for gateway type "S". For
                ' example, type "S" gives True, while "" or any other code gives False.
                DatosCaja.Tables("General").Rows.Item(0).Item("ManejaSitef") = (TipoPasarelaPagoSeleccionada = "S")
                DatosCaja.Tables("General").Rows.Item(0).Item("CodigoCajaSitef") = Txt_CodCajaSitef.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("UsuarioSitef") = Txt_UsuarioSitef.Text
                DatosCaja.Tables("General").Rows.Item(0).Item("PasswordSitef") = Txt_PasswordSitef.Text
                ' This value is written even when no Sitef gateway is used. It then carries
                ' whatever the combo box holds, possibly no selection.
                DatosCaja.Tables("General").Rows.Item(0).Item("ImpresionVoucherSitef") = Cbo_ImpresionVoucherSitef.SelectedValue
            Else
                ' The new row gets the same values as the update branch. It only joins the table
                ' at Rows.Add below, so filling it before adding does not touch the table.
                Dim rowG As DataRow = DatosCaja.Tables("General").NewRow
                rowG("CodCaja") = Txt_CodCaja.Text
                rowG("NomCaja") = Txt_NomCaja.Text
                rowG("Departamento") = Txt_Departamento.Text
                rowG("SerieSAP") = Txt_SerieSap.Text
                rowG("ModeloImpresora") = Cbo_impresora.Text
                rowG("SubModeloImpresora") = cbo_submodeloImpresora.Text
                rowG("PuertoImpresora") = Cbo_Puerto.Text
                rowG("SerialImpresora") = txt_serial.Text
                rowG("FacturaCredito") = cbo_factura.Text
                rowG("ValidarFechaN") = cbo_fecha.Text
                rowG("SolicitarVendedor") = cbo_vendedor.Text
                rowG("IGTF") = Chk_IGTF.Checked
                rowG("ImpresoraVoucher") = If(Cbo_ImpresoraVoucher.SelectedValue, DBNull.Value)
                rowG("CodCajaERP") = txt_CodCajaERP.Text
                rowG("Merchant") = Chk_MerchantCaja.Checked
                rowG("TipoProceso") = Cbo_Tipo_Proceso.Text
                rowG("RutaTickera") = Txt_RutaTickera.Text
                rowG("ImpresoraReportes") = Txt_ImpresoraRecibos.Text
                rowG("BalanzaConectada") = Chk_Balanza.Checked
                rowG("PuertoBalanza") = Cbo_PuertoBalanza.Text
                rowG("RFID") = Chk_RFID.Checked
                rowG("CodModeloBalanza") = If(Cbo_ModeloBalanza.SelectedValue, DBNull.Value)
                rowG("CasheaMegasoft") = Chk_CasheaMegaSoft.Checked
                rowG("PasarelaPago") = Chk_PasarelaPago.Checked
                rowG("TipoPasarelaPago") = TipoPasarelaPagoSeleccionada
                rowG("ManejaSitef") = (TipoPasarelaPagoSeleccionada = "S")
                rowG("CodigoCajaSitef") = Txt_CodCajaSitef.Text
                rowG("UsuarioSitef") = Txt_UsuarioSitef.Text
                rowG("PasswordSitef") = Txt_PasswordSitef.Text
                rowG("ImpresionVoucherSitef") = Cbo_ImpresionVoucherSitef.SelectedValue

                ' Adding the row makes it row 0 for later calls, so later saves take the update
                ' branch.
                DatosCaja.Tables("General").Rows.Add(rowG)
            End If

            ' Counters follow the same rule of updating row 0 or adding it. The plain counter
            ' fields are copied as text, exactly as typed.
            If DatosCaja.Tables("Correlativos").Rows.Count > 0 Then
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NTicketFiscal") = Txt_CorteZ.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NCorteX") = Txt_CierreX.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumInicialFact") = Txt_NumInicialFact.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumActualFact") = Txt_NumActualFact.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumFinalFact") = Txt_NumFinalFact.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumInicialNC") = Txt_NroInicialNC.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumActualNC") = Txt_NroActualNC.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumFinalNC") = Txt_NroFinalNC.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumInicialNotaDebito") = Txt_NroInicialND.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumActualNotaDebito") = Txt_NroActualND.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumFinalNotaDebito") = Txt_NroFinalND.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("CodSeriePOS") = Txt_CodSeriePOS.Text

                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumSerieFactPOS") = Txt_NumSerieFactPOS.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumFactPOS") = Txt_NumFactPOS.Text
                ' The POS number combines the series code, the document series and the number,
                ' joined by hyphens. For example, CodSeriePOS "01", NumSerieFactPOS "002" and
                ' NumFactPOS "000150" give "01-002-000150". The credit and debit note versions
                ' below reuse the same CodSeriePOS prefix.
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumActualFactPOS") = $"{Txt_CodSeriePOS.Text}-{Txt_NumSerieFactPOS.Text}-{Txt_NumFactPOS.Text}"

                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumSerieNCPOS") = Txt_NumSerieNCPOS.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumNCPOS") = Txt_NumNCPOS.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumActualNCPOS") = $"{Txt_CodSeriePOS.Text}-{Txt_NumSerieNCPOS.Text}-{Txt_NumNCPOS.Text}"

                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumSerieNotaDebitoPOS") = Txt_NumSerieNDPOS.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumNotaDebitoPOS") = Txt_NumNDPOS.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumActualNotaDebitoPOS") = $"{Txt_CodSeriePOS.Text}-{Txt_NumSerieNDPOS.Text}-{Txt_NumNDPOS.Text}"

                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumPaseBoveda") = Txt_NroPaseBoveda.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumReciboCobro") = Txt_NroReciboCobro.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumActualCotizacion") = Txt_NroCotizacion.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumActualAnticipo") = Txt_NroReciboAnticipo.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumFacturaNF") = Txt_NroFactura_NF.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NumNotaCreditoNF") = Txt_NroNC_NF.Text
                ' The control-number range fields are saved even though ValidarGuardar does not
                ' require them, so they may be stored empty.
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NroControlInicial") = Txt_NroInicialControlFact.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NroControlActual") = Txt_NroActualControlFact.Text
                DatosCaja.Tables("Correlativos").Rows.Item(0).Item("NroControlFinal") = Txt_NroFinalControlFact.Text
            Else
                ' A missing counters row is created with the same columns as the update branch,
                ' including the three combined POS numbers.
                Dim rowC As DataRow = DatosCaja.Tables("Correlativos").NewRow
                rowC("NTicketFiscal") = Txt_CorteZ.Text
                rowC("NCorteX") = Txt_CierreX.Text
                rowC("NumInicialFact") = Txt_NumInicialFact.Text
                rowC("NumActualFact") = Txt_NumActualFact.Text
                rowC("NumFinalFact") = Txt_NumFinalFact.Text
                rowC("NumInicialNC") = Txt_NroInicialNC.Text
                rowC("NumActualNC") = Txt_NroActualNC.Text
                rowC("NumFinalNC") = Txt_NroFinalNC.Text
                rowC("NumInicialNotaDebito") = Txt_NroInicialND.Text
                rowC("NumActualNotaDebito") = Txt_NroActualND.Text
                rowC("NumFinalNotaDebito") = Txt_NroFinalND.Text
                rowC("CodSeriePOS") = Txt_CodSeriePOS.Text

                rowC("NumSerieFactPOS") = Txt_NumSerieFactPOS.Text
                rowC("NumFactPOS") = Txt_NumFactPOS.Text
                rowC("NumActualFactPOS") = $"{Txt_CodSeriePOS.Text}-{Txt_NumSerieFactPOS.Text}-{Txt_NumFactPOS.Text}"

                rowC("NumSerieNCPOS") = Txt_NumSerieNCPOS.Text
                rowC("NumNCPOS") = Txt_NumNCPOS.Text
                rowC("NumActualNCPOS") = $"{Txt_CodSeriePOS.Text}-{Txt_NumSerieNCPOS.Text}-{Txt_NumNCPOS.Text}"

                rowC("NumSerieNotaDebitoPOS") = Txt_NumSerieNDPOS.Text
                rowC("NumNotaDebitoPOS") = Txt_NumNDPOS.Text
                rowC("NumActualNotaDebitoPOS") = $"{Txt_CodSeriePOS.Text}-{Txt_NumSerieNDPOS.Text}-{Txt_NumNDPOS.Text}"

                rowC("NumPaseBoveda") = Txt_NroPaseBoveda.Text
                rowC("NumReciboCobro") = Txt_NroReciboCobro.Text
                rowC("NumActualCotizacion") = Txt_NroCotizacion.Text
                rowC("NumActualAnticipo") = Txt_NroReciboAnticipo.Text
                rowC("NumFacturaNF") = Txt_NroFactura_NF.Text
                rowC("NumNotaCreditoNF") = Txt_NroNC_NF.Text
                rowC("NroControlInicial") = Txt_NroInicialControlFact.Text
                rowC("NroControlActual") = Txt_NroActualControlFact.Text
                rowC("NroControlFinal") = Txt_NroFinalControlFact.Text

                ' As with "General", this row becomes row 0 for later calls.
                DatosCaja.Tables("Correlativos").Rows.Add(rowC)
            End If
        Else
            ' With an empty data set, DatosCaja is replaced by what Ws.GetInfoCajaByCodigo returns
            ' for "000000000". The method then calls itself to fill that data set. The second pass
            ' takes the branches above only if the returned data set contains tables.
            DatosCaja = Ws.GetInfoCajaByCodigo("000000000")
            LlenarDatosAGuardar()
            ' Exits so the filling done by the recursive call is not repeated here.
            Exit Sub
        End If
    End Sub

#End Region


End Class
