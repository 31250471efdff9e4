' Opens the main window's ERP download windows, the SAP B1 price-change confirmation window and
' the sales, commission and collection report windows. Most handlers follow the same order: ask
' Globales.Ws.HasAccess whether Globales.Usuario holds the privilege key for that window, stop
' with a critical message if not, then either show the form's default instance centred on screen
' or, if that instance already has a window, bring it to the front. The handlers keep no state of
' their own. They read the user and configuration held in Globales and rely on VB's single default
' instance per form class, so a button never opens a second copy of a window that is already open.
' The ERP download button also chooses which window to open from the configured ERP type and
' subtype.
Imports System.Xml.XPath
Imports System.Xml.Serialization

Imports System.Data.SqlClient

Imports ClosedXML.Excel
Imports UHFReader188CSharp
Imports DevComponents.DotNetBar

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the download window that matches the configured ERP. The privilege check runs before
    ''' the configuration is read, so a user without rights never reaches the dispatch below.
    ''' </summary>
    Private Sub Btn_BajarERP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BajarERP.Click

        ' One privilege key covers every ERP variant, so granting it lets the user open whichever
        ' download window the configuration selects.
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Bajar_datos_del_ERP") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The dispatch has two levels: TipoERP picks the vendor branch and SubTipoERP picks the
        ' window inside it. A value that matches no Case falls through both Select blocks and the
        ' click ends silently, with no window and no message. For example, TipoERP "SAP" with
        ' SubTipoERP "2K8" opens nothing, because "2K8" is only matched under "PROFIT".
        Select Case Globales.ConfigPOS.TipoERP
            Case "SAP"
                Select Case Globales.ConfigPOS.SubTipoERP
                    Case "B1"
                        'START 02-09-2021, nueva versión para SBO 10
                        If Not Frm_BajardelErpSelect.Created Then
                            ' StartPosition is assigned before Show because the form applies it
                            ' only when it is first displayed. Setting it after Show would not
                            ' re-centre a window that is already open.
                            Frm_BajardelErpSelect.StartPosition = FormStartPosition.CenterScreen
                            Frm_BajardelErpSelect.Show()
                        Else
                            ' When the B1 window already exists it is raised instead of shown
                            ' again, so the same instance is reused and whatever the user entered
                            ' there stays in place.
                            Frm_BajardelErpSelect.BringToFront()
                        End If
                        'FINISH 02-09-2021, nueva versión para SBO 10 

                    Case "R3"
                        'START 28-02-2022, nueva versión para SAP R3 
                        If Not Frm_BajardelErpSelectSAP_R3.Created Then
                            ' R3 has its own window class. Each branch tests and shows only its
                            ' own form, so if SubTipoERP changes while a download window is open,
                            ' the window for the earlier subtype stays open next to the new one.
                            Frm_BajardelErpSelectSAP_R3.StartPosition = FormStartPosition.CenterScreen
                            Frm_BajardelErpSelectSAP_R3.Show()
                        Else
                            Frm_BajardelErpSelectSAP_R3.BringToFront()
                        End If
                        'FINISH 28-02-2022, nueva versión para SAP R3

                    Case "HANA"
                        'START 07-07-2022, VERSIÓN SAP HANA
                        If Not Frm_BajardelErpSelectHANA.Created Then
                            ' HANA follows the same create-or-raise steps, checking only its own
                            ' form's Created state.
                            Frm_BajardelErpSelectHANA.StartPosition = FormStartPosition.CenterScreen
                            Frm_BajardelErpSelectHANA.Show()
                        Else
                            Frm_BajardelErpSelectHANA.BringToFront()
                        End If
                        'FINISH 07-07-2022, VERSIÓN SAP HANA
                    Case "S4"
                        'START 06-02-2023, VERSIÓN SAP S4 HANA (BASE DE DATOS SQL SERVER)
                        If Not Frm_BajardelErpSelectSAP_S4.Created Then
                            ' S4 is the last SAP subtype handled. Adding another subtype means
                            ' adding a Case with its own form and the same three calls, because
                            ' the branches share no code.
                            Frm_BajardelErpSelectSAP_S4.StartPosition = FormStartPosition.CenterScreen
                            Frm_BajardelErpSelectSAP_S4.Show()
                        Else
                            Frm_BajardelErpSelectSAP_S4.BringToFront()
                        End If
                        'FINISH 06-02-2023, VERSIÓN SAP S4 HANA (BASE DE DATOS SQL SERVER)
                End Select

            Case "PROFIT"
                Select Case Globales.ConfigPOS.SubTipoERP
                    ' PROFIT subtypes are matched against their own literals, independent of the
                    ' SAP branch, so the same SubTipoERP text can mean different windows under
                    ' different vendors.
                    Case "2K8"
                        'START 02-02-2022,  VERSIÓN PROFIT 2K8
                        If Not Frm_BajardelErpSelectProfit2K8.Created Then
                            Frm_BajardelErpSelectProfit2K8.StartPosition = FormStartPosition.CenterScreen
                            Frm_BajardelErpSelectProfit2K8.Show()
                        Else
                            Frm_BajardelErpSelectProfit2K8.BringToFront()
                        End If
                        'FINISH 02-02-2022,  VERSIÓN PROFIT 2K8
                    Case "2KDOCE"
                        'START 02-02-2022,  VERSIÓN PROFIT 2K12
                        If Not Frm_BajardelERPSelectProfit2K12.Created Then
                            ' This Case matches the literal "2KDOCE", not "2K12", even though the
                            ' form is named Profit2K12. The configuration must hold exactly
                            ' "2KDOCE" for this window to open.
                            Frm_BajardelERPSelectProfit2K12.StartPosition = FormStartPosition.CenterScreen
                            Frm_BajardelERPSelectProfit2K12.Show()
                        Else
                            Frm_BajardelERPSelectProfit2K12.BringToFront()
                        End If
                        'FINISH 02-02-2022,  VERSIÓN PROFIT 2K12
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Opens the SAP B1 price-change confirmation window without looking at TipoERP or SubTipoERP.
    ''' Only the privilege key controls access, so the button behaves the same whatever ERP is
    ''' configured.
    ''' </summary>
    Private Sub Btn_ConfirmarCambioPrecioSAPB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ConfirmarCambioPrecioSAPB1.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_ConfirmarCambiosPrecio") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Created is True only while the form's window exists. After the user closes the window
        ' the test fails again and the form is shown anew, so the same button works both to open
        ' the window the first time and to reopen it.
        If Not Frm_ConfirmacionCambioPrecioSAPB1.Created Then
            Frm_ConfirmacionCambioPrecioSAPB1.StartPosition = FormStartPosition.CenterScreen
            Frm_ConfirmacionCambioPrecioSAPB1.Show()
        Else
            Frm_ConfirmacionCambioPrecioSAPB1.BringToFront()
        End If
    End Sub

#Region "MENU REPORTES"
    ''' <summary>
    ''' This handler calls no HasAccess, so every user who can click the button reaches the list of
    ''' documents waiting to be integrated.
    ''' </summary>
    Private Sub Btn_ListadoDocumentosPorIntegrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoDocumentosPorIntegrar.Click
        If Not Frm_ListaDocumentosPorIntegrar.Created Then
            Frm_ListaDocumentosPorIntegrar.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaDocumentosPorIntegrar.Show()
        Else
            Frm_ListaDocumentosPorIntegrar.BringToFront()
        End If
    End Sub


#Region "ACERCA DE .."
    Private Sub Btn_AcercaDe_Click(sender As System.Object, e As System.EventArgs) Handles Btn_AcercaDe.Click
        ' ShowDialog makes the About window modal, so no Created test is needed here. The handler
        ' does not return until that window is closed, and while it is open the main window cannot
        ' request a second copy.
        Frm_Acerca.StartPosition = FormStartPosition.CenterScreen
        Frm_Acerca.ShowDialog()
    End Sub


#End Region

#Region "VENTAS"

    ''' <summary>
    ''' The general sales list is controlled by its own key, separate from the detailed list below,
    ''' so a user may be granted one without the other.
    ''' </summary>
    Private Sub Btn_ListadoVentasGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoVentasGeneral.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_VentasGeneral") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Show is used rather than ShowDialog, so the report window stays non-modal and the main
        ' menu remains usable while it is open.
        If Not Frm_ListaVentas.Created Then
            Frm_ListaVentas.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentas.Show()
        Else
            Frm_ListaVentas.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The detailed sales list has its own privilege key and its own form class, so its window can
    ''' be open at the same time as the general list.
    ''' </summary>
    Private Sub Btn_ListadoVentasDetallado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoVentasDetallado.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_VentasDetallado") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaVentasDetalle.Created Then
            Frm_ListaVentasDetalle.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentasDetalle.Show()
        Else
            Frm_ListaVentasDetalle.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Discount invoices are gated by the key "BELRINIA_Listado_Facturas_con_descuento". The key
    ''' text must match the privilege stored for the user character for character.
    ''' </summary>
    Private Sub Btn_ListadoFacturaDescuento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoFacturaDescuento.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Facturas_con_descuento") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaFactDescuento.Created Then
            Frm_ListaFactDescuento.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaFactDescuento.Show()
        Else
            Frm_ListaFactDescuento.BringToFront()
        End If
    End Sub


    ''' <summary>
    ''' The top-sales ranking uses the standard gate-then-show sequence; if HasAccess returns False,
    ''' Exit Sub leaves the form untouched.
    ''' </summary>
    Private Sub Btn_ListadoTopVentas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoTopVentas.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_TopVentas") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListadoTopVentas.Created Then
            Frm_ListadoTopVentas.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoTopVentas.Show()
        Else
            Frm_ListadoTopVentas.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The key name "VentasPorCliente" differs from the form name ListaFacturasClientes.
    ''' Permissions are looked up by the key string, not by the form, so renaming the form does not
    ''' affect access.
    ''' </summary>
    Private Sub Btn_ListadoFacturaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoFacturaCliente.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_VentasPorCliente") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaFacturasClientes.Created Then
            Frm_ListaFacturasClientes.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaFacturasClientes.Show()
        Else
            Frm_ListaFacturasClientes.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' The key is matched as written, "BELRINIA_Listado_de_operciones_por_hora", so the privilege
    ''' stored for the user must use this same spelling for the hourly report to open.
    ''' </summary>
    Private Sub Btn_ListadoOperacionesPorHora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoOperacionesPorHora.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_de_operciones_por_hora") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaVentasXHora.Created Then
            Frm_ListaVentasXHora.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentasXHora.Show()
        Else
            Frm_ListaVentasXHora.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' This key, "BELRINIA_Listado_Ventas_Vendedores", is also checked by
    ''' Btn_ListaMovVendedor_Click. Granting it therefore opens both the seller-commission window
    ''' and the seller-movement window.
    ''' </summary>
    Private Sub btn_ListadoComisionVendedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ListadoComisionVendedores.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Ventas_Vendedores") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaVentasComicionVendedores.Created Then
            Frm_ListaVentasComicionVendedores.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentasComicionVendedores.Show()
        Else
            Frm_ListaVentasComicionVendedores.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Commissions by article group have their own key, so access can be granted per grouping
    ''' (group, brand, delivery, collection) independently.
    ''' </summary>
    Private Sub Btn_ListadoComisionGrupoArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoComisionGrupoArticulo.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Comisiones_GrupoArticulo") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaVentasComicionGrupoArticulo.Created Then
            Frm_ListaVentasComicionGrupoArticulo.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentasComicionGrupoArticulo.Show()
        Else
            Frm_ListaVentasComicionGrupoArticulo.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' The brand commission window is raised rather than recreated when already open, so switching
    ''' between commission windows keeps each one's state.
    ''' </summary>
    Private Sub Btn_ListadoComisionMarcaArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoComisionMarcaArticulo.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Comisiones_Por_Marca") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaVentasComicionPorMarca.Created Then
            Frm_ListaVentasComicionPorMarca.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentasComicionPorMarca.Show()
        Else
            Frm_ListaVentasComicionPorMarca.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' This handler shares its privilege key with btn_ListadoComisionVendedores_Click, so revoking
    ''' that key closes off both windows at once. Each window still opens its own form instance.
    ''' </summary>
    Private Sub Btn_ListaMovVendedor_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListaMovVendedor.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Ventas_Vendedores") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaVentasVendedores.Created Then
            Frm_ListaVentasVendedores.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentasVendedores.Show()
        Else
            Frm_ListaVentasVendedores.BringToFront()
        End If
    End Sub


    ''' <summary>
    ''' Delivery-staff commissions use a key of their own, separate from the seller keys above.
    ''' </summary>
    Private Sub btn_ListadoComisionRepartidores_Click(sender As System.Object, e As System.EventArgs) Handles btn_ListadoComisionRepartidores.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Comisiones_Repartidores") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaVentasComicionRepartidores.Created Then
            Frm_ListaVentasComicionRepartidores.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentasComicionRepartidores.Show()
        Else
            Frm_ListaVentasComicionRepartidores.BringToFront()
        End If
    End Sub

#Region "COMISIONES DE VENDEDORES POR COBRO"
    ''' <summary>
    ''' Commissions calculated on collection sit in their own region but go through the same
    ''' privilege check and create-or-raise sequence as the other commission windows.
    ''' </summary>
    Private Sub btn_ListadoComisionPorCobro_Click(sender As System.Object, e As System.EventArgs) Handles btn_ListadoComisionPorCobro.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Comision_Por_Cobro") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListadoVentasComisionPorCobro.Created Then
            Frm_ListadoVentasComisionPorCobro.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoVentasComisionPorCobro.Show()
        Else
            Frm_ListadoVentasComisionPorCobro.BringToFront()
        End If
    End Sub


#End Region


    ''' <summary>
    ''' The key here contains parentheses and a hyphen, "BELRINIA_Listado_Utilidad(Costo-Ganancia)".
    ''' HasAccess receives it verbatim, so the stored privilege must include those characters.
    ''' </summary>
    Private Sub Btn_ListadoCostoGanancia_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoCostoGanancia.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Utilidad(Costo-Ganancia)") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListadoCostoGanancias.Created Then
            Frm_ListadoCostoGanancias.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoCostoGanancias.Show()
        Else
            Frm_ListadoCostoGanancias.BringToFront()
        End If
    End Sub


    ''' <summary>
    ''' Pending and dispatched invoices are gated separately: this key controls only the list of
    ''' invoices not yet dispatched.
    ''' </summary>
    Private Sub Btn_ListadoFacturasSinDespachar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoFacturasSinDespachar.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_FacturasPorDespachar") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_Listado_FacturasPorDespachar.Created Then
            Frm_Listado_FacturasPorDespachar.StartPosition = FormStartPosition.CenterScreen
            Frm_Listado_FacturasPorDespachar.Show()
        Else
            Frm_Listado_FacturasPorDespachar.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' The dispatched-invoice list is the counterpart of the pending list above, with its own key
    ''' and form, so both can be open side by side.
    ''' </summary>
    Private Sub Btn_ListadoFacturasDespachadas_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoFacturasDespachadas.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_FacturasDespachadas") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_Listado_FacturasDespachadas.Created Then
            Frm_Listado_FacturasDespachadas.StartPosition = FormStartPosition.CenterScreen
            Frm_Listado_FacturasDespachadas.Show()
        Else
            Frm_Listado_FacturasDespachadas.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The per-product movement report and its summarised version use different keys, so a user can
    ''' be limited to the summarised view.
    ''' </summary>
    Private Sub Btn_ListadoMovimientosPorProducto_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoMovimientosPorProducto.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Ventas_por_Producto") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaVentasProducto.Created Then
            Frm_ListaVentasProducto.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentasProducto.Show()
        Else
            Frm_ListaVentasProducto.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The summarised product report is checked against its own key, which ends in "_Resumido"; the
    ''' detailed key above does not grant it.
    ''' </summary>
    Private Sub Btn_ListadoMovimientosPorProductoResumido_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoMovimientosPorProductoResumido.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Ventas_por_Producto_Resumido") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaVentasProductoResumido.Created Then
            Frm_ListaVentasProductoResumido.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentasProductoResumido.Show()
        Else
            Frm_ListaVentasProductoResumido.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Credit sales, accounts receivable, payments on account and overdue invoices each have their
    ''' own key, although they cover related data.
    ''' </summary>
    Private Sub Btn_ListadoFacturaCredito_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoFacturaCredito.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_VentasaCredito") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaVentasCredito.Created Then
            Frm_ListaVentasCredito.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaVentasCredito.Show()
        Else
            Frm_ListaVentasCredito.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The accounts-receivable window opens only with "BELRINIA_Listado_CuentasPorCobrar"; the
    ''' credit-sales key does not grant it.
    ''' </summary>
    Private Sub Btn_ListaCuentasPorCobrar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListaCuentasPorCobrar.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_CuentasPorCobrar") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListadoCuentasCobrar.Created Then
            Frm_ListadoCuentasCobrar.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoCuentasCobrar.Show()
        Else
            Frm_ListadoCuentasCobrar.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Payments applied to credit invoices are listed in their own window, reached with the
    ''' "AbonosFactura" key.
    ''' </summary>
    Private Sub Btn_ListadoAbonosFactura_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoAbonosFactura.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_AbonosFactura") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListadoAbonosFactCredito.Created Then
            Frm_ListadoAbonosFactCredito.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoAbonosFactCredito.Show()
        Else
            Frm_ListadoAbonosFactCredito.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Overdue-term invoices have a separate key, so this window can be granted without exposing
    ''' the full receivables list.
    ''' </summary>
    Private Sub Btn_ListadoFacturasConPlazoPagoVencido_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoFacturasConPlazoPagoVencido.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Factura_Con_Plazo_de_Pago_Vencido") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListadoFacturasPlazoVencido.Created Then
            Frm_ListadoFacturasPlazoVencido.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoFacturasPlazoVencido.Show()
        Else
            Frm_ListadoFacturasPlazoVencido.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' The credit-note list uses the standard sequence; a refusal shows the same critical message
    ''' as every other gated button in this file.
    ''' </summary>
    Private Sub Btn_ListadoNotaCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoNotaCredito.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_NotasdeCredito") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaNotasCredito.Created Then
            Frm_ListaNotasCredito.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaNotasCredito.Show()
        Else
            Frm_ListaNotasCredito.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Sales by payment method opens its own window; the foreign-currency payment report further
    ''' down uses a different key and form.
    ''' </summary>
    Private Sub Btn_ListadoVentasFormaPago_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoVentasFormaPago.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_VentasFormaPago") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListadoVentasFormaPago.Created Then
            Frm_ListadoVentasFormaPago.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoVentasFormaPago.Show()
        Else
            Frm_ListadoVentasFormaPago.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Collections per document are shown in the window ListaCobrosPorVentas, reached with the
    ''' "CobrosPorDocumento" key, which is named differently from the form.
    ''' </summary>
    Private Sub Btn_ListadoCobrosPorDocumento_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoCobrosPorDocumento.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_CobrosPorDocumento") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListaCobrosPorVentas.Created Then
            Frm_ListaCobrosPorVentas.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaCobrosPorVentas.Show()
        Else
            Frm_ListaCobrosPorVentas.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The foreign-currency report is gated by "BELRINIA_Listado_Otras_Monedas" and opens
    ''' ListadoFormaPagoOM, which is separate from the general payment-method window.
    ''' </summary>
    Private Sub Btn_ListadoVentasOM_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ListadoVentasOM.Click
        If Not Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Otras_Monedas") Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If Not Frm_ListadoFormaPagoOM.Created Then
            Frm_ListadoFormaPagoOM.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoFormaPagoOM.Show()
        Else
            Frm_ListadoFormaPagoOM.BringToFront()
        End If
    End Sub


#End Region

#End Region

End Class
