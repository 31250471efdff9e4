' Opens the windows behind the main form's transactions menu, each from its own click handler.
' Most handlers first ask Globales.Ws whether Globales.Usuario holds a named privilege key; on
' refusal they show a critical message and leave before touching the target form. Past that gate,
' every handler works on the form's default instance, the one object all clicks share. An open
' window is only raised, otherwise it is centred and shown modelessly, so these handlers never
' open a second copy of the same window. A few handlers skip the privilege check, and two choose
' their form from the ERP type held in ConfigPOS.
Imports System.ServiceModel
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Super
Imports System.Web.Script.Serialization
Imports Newtonsoft.Json
Partial Public Class Principal

    ''' <summary>
    ''' Every click reaches the window through the default instance of
    ''' Frm_ListadoEstadoCuentaAnticipoCliente, so each click sees the same object and the Created
    ''' test below can tell whether the window is already open.
    ''' </summary>
    Private Sub Btn_EstadoCuentaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_EstadoCuentaCliente.Click
        ' The privilege is asked for again on each click rather than remembered in this handler,
        ' so the outcome is whatever HasAccess answers at that moment for the current
        ' Globales.Usuario.
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_EstadoCuenta_AnticiposCliente") Then
            ' MsgBox blocks until dismissed; Exit Sub then leaves before the form is referenced,
            ' so a refused user never causes the window's instance to be built or shown.
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Created is True only while the window has a live handle; once the user closes a modeless
        ' form it is disposed, Created reads False, and the Else branch shows a fresh window
        ' instead of raising a closed one.
        If Frm_ListadoEstadoCuentaAnticipoCliente.Created Then
            ' BringToFront only raises the existing window; nothing is reloaded or reset, so the
            ' user returns to whatever they had entered before.
            Frm_ListadoEstadoCuentaAnticipoCliente.BringToFront()
        Else
            ' StartPosition is set before Show because Windows Forms applies it only when the
            ' window first appears; setting it afterwards would not move an already shown form.
            Frm_ListadoEstadoCuentaAnticipoCliente.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoEstadoCuentaAnticipoCliente.Show()
        End If

    End Sub

    ''' <summary>
    ''' Unlike most handlers here, this one calls no HasAccess check, so Frm_CargaMasivaPedidos
    ''' opens for any user who can click the button.
    ''' </summary>
    Private Sub Btn_CargaMesivaPedidosVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CargaMesivaPedidosVenta.Click


        If Frm_CargaMasivaPedidos.Created Then
            Frm_CargaMasivaPedidos.BringToFront()

        Else
            Frm_CargaMasivaPedidos.StartPosition = FormStartPosition.CenterScreen
            Frm_CargaMasivaPedidos.Show()
        End If
    End Sub

    ''' <summary>
    ''' The key "BELRINIA_ImprimirEtiquetas" is also checked by the Btn_ImpresionEtiquetasPeso,
    ''' Btn_ImpresionHabladores and Btn_ImpresionRFID handlers, so granting or removing it changes
    ''' access to all four windows together.
    ''' </summary>
    Private Sub Btn_ImpresionEtiquetas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ImpresionEtiquetas.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_ImprimirEtiquetas") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_ImprimeEtiquetas.Created Then
            Frm_ImprimeEtiquetas.BringToFront()

        Else
            Frm_ImprimeEtiquetas.StartPosition = FormStartPosition.CenterScreen
            Frm_ImprimeEtiquetas.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same key as Btn_ImpresionEtiquetas; only the target window differs,
    ''' Frm_ImprimeEtiquetasPeso.
    ''' </summary>
    Private Sub Btn_ImpresionEtiquetasPeso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ImpresionEtiquetasPeso.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_ImprimirEtiquetas") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_ImprimeEtiquetasPeso.Created Then
            Frm_ImprimeEtiquetasPeso.BringToFront()

        Else
            Frm_ImprimeEtiquetasPeso.StartPosition = FormStartPosition.CenterScreen
            Frm_ImprimeEtiquetasPeso.Show()
        End If
    End Sub

    ''' <summary>
    ''' Because the key is shared, any user allowed to print labels can also reach
    ''' Frm_ImprimeHablador.
    ''' </summary>
    Private Sub Btn_ImpresionHabladores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ImpresionHabladores.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_ImprimirEtiquetas") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_ImprimeHablador.Created Then
            Frm_ImprimeHablador.BringToFront()

        Else
            Frm_ImprimeHablador.StartPosition = FormStartPosition.CenterScreen
            Frm_ImprimeHablador.Show()
        End If
    End Sub

    ''' <summary>
    ''' Fourth handler gated by the shared label key; Frm_ImprimeRFID follows the same
    ''' single-instance show-or-raise pattern.
    ''' </summary>
    Private Sub Btn_ImpresionRFID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ImpresionRFID.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_ImprimirEtiquetas") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_ImprimeRFID.Created Then
            Frm_ImprimeRFID.BringToFront()
        Else
            Frm_ImprimeRFID.StartPosition = FormStartPosition.CenterScreen
            Frm_ImprimeRFID.Show()
        End If
    End Sub

    ''' <summary>
    ''' Supplier payments, IVA receipts and ISLR receipts each check a key of their own, so a right
    ''' to one of these windows does not open the others.
    ''' </summary>
    Private Sub Btn_PagosProveedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PagosProveedores.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Pagos_Proveedores") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_PagoProveedores.Created Then
            Frm_PagoProveedores.BringToFront()
        Else
            Frm_PagoProveedores.StartPosition = FormStartPosition.CenterScreen
            Frm_PagoProveedores.Show()
        End If
    End Sub

    Private Sub Btn_ComprobantesIVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ComprobantesIVA.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Comprobantes_Retencion_IVA") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_ComprobantesIVA.Created Then
            Frm_ComprobantesIVA.BringToFront()
        Else
            Frm_ComprobantesIVA.StartPosition = FormStartPosition.CenterScreen
            Frm_ComprobantesIVA.Show()
        End If
    End Sub


    Private Sub Btn_ComprobantesISLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ComprobantesISLR.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Comprobantes_Retencion_ISLR") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_ComprobantesISLR.Created Then
            Frm_ComprobantesISLR.BringToFront()
        Else
            Frm_ComprobantesISLR.StartPosition = FormStartPosition.CenterScreen
            Frm_ComprobantesISLR.Show()
        End If
    End Sub


    Private Sub Btn_ComprobantesMunicipales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ComprobantesMunicipales.Click
    End Sub
    ''' <summary>
    ''' Frm_ListaPaseBoveda is guarded by "BELRINIA_Pases_a_boveda", a key separate from the vault
    ''' withdrawal, deposit and transfer keys checked further down.
    ''' </summary>
    Private Sub Btn_PasesaBoveda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PasesaBoveda.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Pases_a_boveda") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_ListaPaseBoveda.Created Then
            Frm_ListaPaseBoveda.BringToFront()
        Else
            Frm_ListaPaseBoveda.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaPaseBoveda.Show()

        End If
    End Sub

    ''' <summary>
    ''' Like ButtonItem60 and ButtonItem56 below, this handler has no HasAccess gate, so
    ''' Frm_CajaOperativa opens for any user.
    ''' </summary>
    Private Sub ButtonItem55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem55.Click

        If Frm_CajaOperativa.Created Then
            Frm_CajaOperativa.BringToFront()
        Else
            Frm_CajaOperativa.StartPosition = FormStartPosition.CenterScreen
            Frm_CajaOperativa.Show()
        End If
    End Sub

    ''' <summary>
    ''' Checks "BELRINIA_Egresos_de_boveda", while Btn_IngresosBoveda checks
    ''' "BELRINIA_Ingresos_de_boveda" and opens a different form, so the two movement directions are
    ''' granted separately.
    ''' </summary>
    Private Sub Btn_MovimientosBoveda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MovimientosBoveda.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Egresos_de_boveda") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_MovimientosBoveda.Created Then
            Frm_MovimientosBoveda.BringToFront()
        Else
            Frm_MovimientosBoveda.StartPosition = FormStartPosition.CenterScreen
            Frm_MovimientosBoveda.Show()
        End If
    End Sub

    Private Sub Btn_IngresosBoveda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_IngresosBoveda.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Ingresos_de_boveda") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_MovimientosBovedaIngresos.Created Then
            Frm_MovimientosBovedaIngresos.BringToFront()
        Else
            Frm_MovimientosBovedaIngresos.StartPosition = FormStartPosition.CenterScreen
            Frm_MovimientosBovedaIngresos.Show()
        End If
    End Sub

    ''' <summary>
    ''' Transfers between vaults need a third key, "BELRINIA_Trasferencia_entre_Bovedas",
    ''' independent of the withdrawal and deposit keys above.
    ''' </summary>
    Private Sub Btn_TrasladoBoveda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_TrasladoBoveda.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Trasferencia_entre_Bovedas") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_TrasladoBoveda.Created Then
            Frm_TrasladoBoveda.BringToFront()
        Else
            Frm_TrasladoBoveda.StartPosition = FormStartPosition.CenterScreen
            Frm_TrasladoBoveda.Show()
        End If
    End Sub

    ''' <summary>
    ''' Frm_CajaO_A also opens without any privilege check.
    ''' </summary>
    Private Sub ButtonItem60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem60.Click

        If Frm_CajaO_A.Created Then
            Frm_CajaO_A.BringToFront()
        Else
            Frm_CajaO_A.StartPosition = FormStartPosition.CenterScreen
            Frm_CajaO_A.Show()

        End If
    End Sub

    ''' <summary>
    ''' Frm_CajaO_Compacta is likewise ungated; each of the three Caja handlers uses a different
    ''' form's default instance, so all three windows can be open at the same time.
    ''' </summary>
    Private Sub ButtonItem56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem56.Click
        If Frm_CajaO_Compacta.Created Then
            Frm_CajaO_Compacta.BringToFront()
        Else
            Frm_CajaO_Compacta.StartPosition = FormStartPosition.CenterScreen
            Frm_CajaO_Compacta.Show()

        End If
    End Sub

    ''' <summary>
    ''' Issuing vouchers and reconciling them are split across two keys and two forms, Frm_Vales
    ''' here and Frm_RelacionVales in the next handler, so a user can be given one without the
    ''' other.
    ''' </summary>
    Private Sub Btn_EmisionVales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_EmisionVales.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Emision_de_vales") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_Vales.Created Then
            Frm_Vales.BringToFront()
        Else
            Frm_Vales.StartPosition = FormStartPosition.CenterScreen
            Frm_Vales.Show()

        End If
    End Sub

    Private Sub Btn_ConciliarVales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ConciliarVales.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Conciliar_vales") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_RelacionVales.Created Then
            Frm_RelacionVales.BringToFront()
        Else
            Frm_RelacionVales.StartPosition = FormStartPosition.CenterScreen
            Frm_RelacionVales.Show()
        End If
    End Sub

    ''' <summary>
    ''' The purchase order, goods entry, supplier invoice and supplier credit note handlers each
    ''' check a different key, so every purchasing window must be granted on its own.
    ''' </summary>
    Private Sub Btn_OrdenCompra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OrdenCompra.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Orden_de_Compra") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_OrdenCompra.Created Then
            Frm_OrdenCompra.BringToFront()
        Else
            Frm_OrdenCompra.StartPosition = FormStartPosition.CenterScreen
            Frm_OrdenCompra.Show()

        End If
    End Sub

    Private Sub Btn_EntradaMercancia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_EntradaMercancia.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Entrada_de_Mercancia") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_EntradaDeMercancia.Created Then
            Frm_EntradaDeMercancia.BringToFront()
        Else
            Frm_EntradaDeMercancia.StartPosition = FormStartPosition.CenterScreen
            Frm_EntradaDeMercancia.Show()

        End If
    End Sub

    Private Sub Btn_FacturaProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FacturaProveedor.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Factura_de_Proveedor") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_FacturaDeProveedor.Created Then
            Frm_FacturaDeProveedor.BringToFront()
        Else
            Frm_FacturaDeProveedor.StartPosition = FormStartPosition.CenterScreen
            Frm_FacturaDeProveedor.Show()

        End If
    End Sub

    Private Sub Btn_NotaCreditoProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_NotaCreditoProveedor.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Nota_Credito_de_Proveedor") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_NotaCreditoDeProveedor.Created Then
            Frm_NotaCreditoDeProveedor.BringToFront()
        Else
            Frm_NotaCreditoDeProveedor.StartPosition = FormStartPosition.CenterScreen
            Frm_NotaCreditoDeProveedor.Show()

        End If


    End Sub

    ''' <summary>
    ''' Goods transfers are guarded by "BELRINIA_Traslado_de_Mercancia", a key distinct from the
    ''' receipt and transfer request keys checked further down.
    ''' </summary>
    Private Sub Btn_TrasladosMercancia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_TrasladosMercancia.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Traslado_de_Mercancia") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_TrasladoMercancia.Created Then
            Frm_TrasladoMercancia.BringToFront()
        Else
            Frm_TrasladoMercancia.StartPosition = FormStartPosition.CenterScreen
            Frm_TrasladoMercancia.Show()

        End If
    End Sub

    ''' <summary>
    ''' The privilege check runs before the ERP switch, so a user without
    ''' "BELRINIA_Ajuste_Inventario" is refused even when the configuration would open no window at
    ''' all.
    ''' </summary>
    Private Sub Btn_AjusteInventario_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AjusteInventario.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Ajuste_Inventario") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The window chosen depends on the configured ERP type. Only the values "SAP" and
        ' "NORVALOR" open anything; any other value falls through the Select and the click does
        ' nothing.
        Select Case ConfigPOS.TipoERP

            Case "SAP"
                ' Under SAP only the sub-type "B1" opens Frm_AjusteInventarioConERP. Example:
                ' TipoERP "SAP" with SubTipoERP "B1" shows that form, while "SAP" with any other
                ' sub-type matches no Case and the click does nothing.
                Select Case ConfigPOS.SubTipoERP
                    Case "B1"
                        If Frm_AjusteInventarioConERP.Created Then
                            Frm_AjusteInventarioConERP.BringToFront()
                        Else
                            Frm_AjusteInventarioConERP.StartPosition = FormStartPosition.CenterScreen
                            Frm_AjusteInventarioConERP.Show()
                        End If
                End Select
            ' NORVALOR uses the adjustment form that has no ERP link. The sub-type is not consulted
            ' on this branch.
            Case "NORVALOR"
                If Frm_AjusteInventario.Created Then
                    Frm_AjusteInventario.BringToFront()
                Else
                    Frm_AjusteInventario.StartPosition = FormStartPosition.CenterScreen
                    Frm_AjusteInventario.Show()

                End If


        End Select


    End Sub

    ''' <summary>
    ''' Gated by "BELRINIA_Recepcion_de_Mercancia". Btn_ConfirmaEntrega below checks a key that
    ''' differs only in the case of one letter; whether the two grant the same right depends on how
    ''' HasAccess compares keys.
    ''' </summary>
    Private Sub Btn_RecepcionMercancia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_RecepcionMercancia.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Recepcion_de_Mercancia") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' This button always opens the NORVALOR receipt form, whatever ConfigPOS.TipoERP holds.
        If Frm_RecepcionTrasladosNORVALOR.Created Then
            Frm_RecepcionTrasladosNORVALOR.BringToFront()
        Else
            Frm_RecepcionTrasladosNORVALOR.StartPosition = FormStartPosition.CenterScreen
            Frm_RecepcionTrasladosNORVALOR.Show()

        End If
    End Sub

    ''' <summary>
    ''' Sending transfer requests and viewing the received ones are gated by two different keys, so
    ''' a user can be allowed to create requests without seeing incoming ones, or the reverse.
    ''' </summary>
    Private Sub Btn_SolicitudTransladoMercancia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SolicitudTransladoMercancia.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Solicitud_de_Traslado_de_Mercancia") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_SolicitudTrasladoMercancia.Created Then
            Frm_SolicitudTrasladoMercancia.BringToFront()
        Else
            Frm_SolicitudTrasladoMercancia.StartPosition = FormStartPosition.CenterScreen
            Frm_SolicitudTrasladoMercancia.Show()


        End If
    End Sub

    ''' <summary>
    ''' Frm_SolicitudTrasladoMercanciaRecibidas is a separate form from
    ''' Frm_SolicitudTrasladoMercancia, so both windows can be open at once, each raised
    ''' independently.
    ''' </summary>
    Private Sub Btn_SolicTrasladosRecibidas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SolicTrasladosRecibidas.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Solicitud_de_Traslado_de_Mercancia_Recibidas") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_SolicitudTrasladoMercanciaRecibidas.Created Then
            Frm_SolicitudTrasladoMercanciaRecibidas.BringToFront()
        Else
            Frm_SolicitudTrasladoMercanciaRecibidas.StartPosition = FormStartPosition.CenterScreen
            Frm_SolicitudTrasladoMercanciaRecibidas.Show()


        End If
    End Sub

    ''' <summary>
    ''' The window depends on ConfigPOS.TipoERP, but unlike Btn_AjusteInventario this choice has an
    ''' Else, so some window always opens once the privilege check passes.
    ''' </summary>
    Private Sub Btn_ConfirmaEntrega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ConfirmaEntrega.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Recepcion_de_mercancia") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Only the exact value "PROFIT" selects Frm_RecepcionEntregasProfit. Every other TipoERP
        ' value, "SAP" and "NORVALOR" included, falls through to the Else and opens
        ' Frm_RecepcionEntregaSAP.
        If ConfigPOS.TipoERP = "PROFIT" Then
            If Frm_RecepcionEntregasProfit.Created Then
                Frm_RecepcionEntregasProfit.BringToFront()
            Else
                Frm_RecepcionEntregasProfit.StartPosition = FormStartPosition.CenterScreen
                Frm_RecepcionEntregasProfit.Show()


            End If

        Else
            If Frm_RecepcionEntregaSAP.Created Then
                Frm_RecepcionEntregaSAP.BringToFront()
            Else
                Frm_RecepcionEntregaSAP.StartPosition = FormStartPosition.CenterScreen
                Frm_RecepcionEntregaSAP.Show()


            End If

        End If
    End Sub

    ''' <summary>
    ''' Checks its own key, "BELRINIA_ImprimirEtiquetasRecepcion", rather than the shared label key,
    ''' so rights to the four other label windows do not open this one.
    ''' </summary>
    Private Sub Btn_ImpresionEtiquetasRecepcion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ImpresionEtiquetasRecepcion.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_ImprimirEtiquetasRecepcion") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Frm_ImprimeEtiquetasRecepcion.Created Then
            Frm_ImprimeEtiquetasRecepcion.BringToFront()
        Else
            Frm_ImprimeEtiquetasRecepcion.StartPosition = FormStartPosition.CenterScreen
            Frm_ImprimeEtiquetasRecepcion.Show()

        End If
    End Sub

End Class
