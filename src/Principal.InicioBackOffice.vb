Imports System.Net.Mail
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports NORVALOR_ComponentesVisuales
Imports ClosedXML.Excel
Imports ClosedXML
Imports InterconectadosLib
Imports Newtonsoft.Json
Imports GReaderApi
Imports UHFReader188CSharp

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies visibility, positions and timers from the current configuration and user
    ''' permissions. Most options are set in both branches, so running it again overwrites whatever
    ''' state an earlier run or another screen left.
    ''' </summary>
    Sub CargarInicioBackOffice()

        ' When COP is hidden, the transfer and IGTF dollar labels move up one row to fill its
        ' slot. For example, Label3 goes from y 82 to 55 and LblIGTFUSD from 106 to 82.
        If Globales.ConfigPOS.Interfaces.VisibleCOP = False Then 'Aclaratoria, esta primera verificacion es solo para restaurar siempre a la posision original, y que no se quede corrido por cambio en otras pantallas que reutilizan labels
            Label12.Visible = False
            Lbl_CobrosCOP.Visible = False
            Label3.Location = New Point(703, 55)
            Lbl_CobrosTransf_Usd.Location = New Point(781, 45)
            ' Only the position is set here; whether LblIGTFUSD is shown is decided by the IGTF
            ' block below.
            LblIGTFUSD.Location = New Point(702, 82)
            Lbl_IGTF_CobrosUsd.Location = New Point(781, 71)
        Else 'Visible COP = TRUE
            Label12.Visible = True
            Lbl_CobrosCOP.Visible = True
            Label3.Location = New Point(702, 82)
            Lbl_CobrosTransf_Usd.Location = New Point(781, 71)
            LblIGTFUSD.Location = New Point(703, 106)
            Lbl_IGTF_CobrosUsd.Location = New Point(781, 97)
        End If

        If Globales.ConfigEmpresa.IGTF = False Then 'IGTF no
            Label9.Visible = False
            Label13.Visible = False
            LblIGTFBS.Visible = False
            LblIGTFUSD.Visible = False
            Lbl_IGTF.Visible = False
            Lbl_IGTF_Usd.Visible = False
            Lbl_IGTF_CobrosBs.Visible = False
            Lbl_IGTF_CobrosUsd.Visible = False
            Btn_ReptIGTF.Visible = False
            ' With IGTF off, the operations label and value move up from y 130 to 88/86 to take
            ' the rows freed by the hidden IGTF labels.
            Label10.Location = New Point(104, 88)
            Lbl_Operaciones.Location = New Point(179, 86)
        Else 'IGTF si
            Label9.Visible = True
            Label13.Visible = True
            LblIGTFBS.Visible = True
            LblIGTFUSD.Visible = True
            Lbl_IGTF.Visible = True
            Lbl_IGTF_Usd.Visible = True
            Lbl_IGTF_CobrosBs.Visible = True
            Lbl_IGTF_CobrosUsd.Visible = True
            Btn_ReptIGTF.Visible = True
            Label10.Location = New Point(104, 130)
            Lbl_Operaciones.Location = New Point(179, 130)
        End If

        If Not Globales.ConfigPOS.ManejaComision Then '17/06/2022 SOLO VISUALIZAR SI MANEJA COMISION
            btn_ListadoComisionVendedores.Visible = False
        Else
            btn_ListadoComisionVendedores.Visible = True
        End If

        If Globales.ConfigPOS.Modulos.ManejaFacturacionACredito = False Then 'No maneja credito ocultar
            Btn_ReptFactCredito.Visible = False
        Else
            Btn_ReptFactCredito.Visible = True
        End If

        If Globales.ConfigPOS.Modulos.ManejaCotizacion = False Then 'No maneja cotizacion ocultar
            Btn_ReptCotizacion.Visible = False
        Else
            Btn_ReptCotizacion.Visible = True
        End If

        If Globales.ConfigPOS.Modulos.ManejaOrdenDeEntrega = False Then 'No maneja orden de entrega ocultar
            Btn_ReptOrdenEntrega.Visible = False
        Else
            Btn_ReptOrdenEntrega.Visible = True
        End If

        '### Inicio verificacion SaldoAfavor ###
        If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = False Then 'No maneja saldo a favor ocultar el menu de anticipos
            Btn_ListadoAnticiposPorCliente.Visible = False
            Btn_EstadoCuentaCliente.Visible = False
        Else
            Btn_ListadoAnticiposPorCliente.Visible = True
            Btn_EstadoCuentaCliente.Visible = True
        End If
        '### fin verificacion SaldoAfavor ###

        Btn_ListadoSerialesDisponible.Visible = Globales.ConfigPOS.VentArticSerializado Or Globales.ConfigPOS.VentArticIMEI 'segun el manejo de seriales e IMEI

        ' Serial audit, like the serial list above, appears when either serialized or IMEI sales
        ' are enabled.
        Btn_ListadoAuditoriaSeriales.Visible = Globales.ConfigPOS.VentArticSerializado Or Globales.ConfigPOS.VentArticIMEI

        ' These menus are always shown, whatever the configuration.
        Btn_Ofertas.Visible = True

        btn_GestionSociosdeNegocio.Visible = True

        btn_cajas.Visible = True
        Btn_CuentaMerchant.Visible = True
        Btn_GestionBoveda.Visible = True
        Btn_GestionVales.Visible = True

        Btn_ReptInventario.Visible = True
        Btn_ReptCajas.Visible = True
        Btn_ReptVentas.Visible = True
        Btn_ReptBoveda.Visible = True

        ' Hidden by default. Only the SAP branch with price-change confirmation shows it again, so
        ' this line must stay before the ERP block.
        Btn_ConfirmarCambioPrecioSAPB1.Visible = False

        '============ Opciones Adicionales =============================================================================§	
        If UCase(Globales.ConfigPOS.TipoERP) = UCase("NORVALOR") Then 'Si el ERP es NORVALOR

            'Mientras no haya Infraestructura de Configuracion de Bases de Datos a Nivel de Móviles o Terminales, en un Punto de Venta (POS)
            'con el Sistema ERP NORVALOR, no debe haver la posibilidad de que se loguee un Almacen distinto a la Sucursal Principal
            If Globales.ConfigPOS.Sucursal.Principal = False Then
                ' Warehouse management is offered only on the main branch, and the locations
                ' master can only be shown from inside this branch.
                Btn_GestionAlmacenes.Visible = False
            Else
                Btn_GestionAlmacenes.Visible = True

                '13072020 Manejo de ubicaciones para sap, profit, NORVALOR
                If Globales.ConfigPOS.ManejaUbicaciones = True Then 'Manejala ubicacion
                    Btn_MaestroUbicaciones.Visible = True
                Else
                    Btn_MaestroUbicaciones.Visible = False
                End If

            End If

            ' Download from ERP is enabled in both branches. Only the menus around it depend on
            ' the ERP type.
            Btn_BajarERP.Enabled = True
            Btn_GestionFinanzas.Visible = True
            Btn_GestionArticulos.Visible = True

            Btn_MaestroArticulo.Visible = True
            Btn_GestionUndMed.Visible = True
            Btn_GestionPrecios.Visible = True

            Btn_MaestroGrupoArticulo.Visible = True
            Btn_MaestroSubGrupoArticulo.Visible = True
            Btn_MaestroMarca.Visible = True
            Btn_MaestroDepartamento.Visible = True
            Btn_MaestroCategorias.Visible = True
            Btn_MaestroTexturas.Visible = True
            Btn_MaestroComposicion.Visible = True
            Btn_MaestroFormGeometrica.Visible = True
            Btn_MaestroColores.Visible = True

            '06022024
            btn_Proveedores.Visible = True

            Btn_OrdenCompra.Visible = True
            Btn_EntradaMercancia.Visible = True
            Btn_FacturaProveedor.Visible = True
            Btn_NotaCreditoProveedor.Visible = True
            Btn_TrasladosMercancia.Visible = True
            Btn_AjusteInventario.Visible = True
            Btn_RecepcionMercancia.Visible = True
            Btn_Solicitudes.Visible = True
            btn_ListaRecepcion.Visible = True
            Btn_ListadoTrasladosRealizados.Visible = True
            Btn_ListadoArticulosStockNegativo.Visible = True
            Btn_ListadoInventarioFinaciero.Visible = True

            ' Delivery confirmation stays hidden for NORVALOR. Outside it, only SAP with subtype
            ' HANA or PROFIT with subtype 2K8 shows it.
            Btn_ConfirmaEntrega.Visible = False

        Else

            '09072018

            Btn_ConfirmaEntrega.Visible = False

            Btn_BajarERP.Enabled = True

            Btn_GestionAlmacenes.Visible = False
            ' VB identifiers are case-insensitive, so this is the same control that
            ' btn_Proveedores shows again further down.
            Btn_Proveedores.Visible = False
            Btn_GestionFinanzas.Visible = False
            Btn_GestionArticulos.Visible = False

            ' Everything is hidden first so the two module flags below can re-enable subsets.
            ' Finance, warehouses, reception list and the three inventory listings stay hidden for
            ' any ERP other than NORVALOR.
            Btn_MaestroArticulo.Visible = False
            Btn_GestionUndMed.Visible = False
            Btn_GestionPrecios.Visible = False

            Btn_MaestroGrupoArticulo.Visible = False
            Btn_MaestroSubGrupoArticulo.Visible = False
            Btn_MaestroMarca.Visible = False
            Btn_MaestroDepartamento.Visible = False
            Btn_MaestroCategorias.Visible = False
            Btn_MaestroTexturas.Visible = False
            Btn_MaestroComposicion.Visible = False
            Btn_MaestroFormGeometrica.Visible = False
            Btn_MaestroColores.Visible = False

            Btn_OrdenCompra.Visible = False
            Btn_EntradaMercancia.Visible = False
            Btn_FacturaProveedor.Visible = False
            Btn_NotaCreditoProveedor.Visible = False
            Btn_TrasladosMercancia.Visible = False
            Btn_AjusteInventario.Visible = False
            Btn_RecepcionMercancia.Visible = False
            Btn_Solicitudes.Visible = False
            btn_ListaRecepcion.Visible = False
            Btn_ListadoTrasladosRealizados.Visible = False
            Btn_ListadoArticulosStockNegativo.Visible = False
            Btn_ListadoInventarioFinaciero.Visible = False


            'SOLO SI TIENE ADICIONALES DEL ERP SE VA A ENGACHAR CON EL ERP
            '----------------------------------

            '13/02/2020
            If Globales.ConfigPOS.Modulos.ActivarMaestrosConERP = True Then
                ' Must come after the blanket hide above, otherwise the hide would undo it.
                Btn_GestionArticulos.Visible = True
                Btn_MaestroArticulo.Visible = True
                Btn_GestionUndMed.Visible = True
                Btn_GestionPrecios.Visible = True

                Btn_MaestroGrupoArticulo.Visible = True
                Btn_MaestroSubGrupoArticulo.Visible = True
                Btn_MaestroMarca.Visible = True
                Btn_MaestroDepartamento.Visible = True
                Btn_MaestroCategorias.Visible = True
                Btn_MaestroTexturas.Visible = True
                Btn_MaestroComposicion.Visible = True
                Btn_MaestroFormGeometrica.Visible = True
                Btn_MaestroColores.Visible = True

            End If

            '20/02/2020
            If Globales.ConfigPOS.Modulos.ActivarTransInveConERP = True Then

                btn_Proveedores.Visible = True
                Btn_OrdenCompra.Visible = True
                Btn_EntradaMercancia.Visible = True
                Btn_FacturaProveedor.Visible = True
                Btn_NotaCreditoProveedor.Visible = True
                Btn_TrasladosMercancia.Visible = True
                Btn_AjusteInventario.Visible = True
                Btn_RecepcionMercancia.Visible = True
                Btn_Solicitudes.Visible = True

            End If

            '09/11/2022
            '### Inicio verificacion Sap B1 ###
            If UCase(Globales.ConfigPOS.TipoERP) = UCase("SAP") Then 'Si el ERP es SAP

                ' For SAP, inventory adjustment is shown even when ActivarTransInveConERP is off.
                Btn_AjusteInventario.Visible = True

                If Globales.ConfigPOS.Modulos.ConfimacionCambioPrecios Then
                    ' Polls every 5000 ms (5 s) for price changes to confirm. Outside the SAP
                    ' branch this timer is not touched by this method.
                    TimerNotificacionCambioPrecios.Interval = 5000
                    TimerNotificacionCambioPrecios.Start()
                    Btn_ConfirmarCambioPrecioSAPB1.Visible = True
                Else
                    ' Stop has no effect on a timer that is not running, and halts one that an
                    ' earlier run started.
                    TimerNotificacionCambioPrecios.Stop()
                End If

                If UCase(Globales.ConfigPOS.SubTipoERP) = UCase("HANA") Then
                    Btn_ConfirmaEntrega.Visible = True
                End If


            ElseIf UCase(Globales.ConfigPOS.TipoERP) = UCase("PROFIT") Then

                If UCase(Globales.ConfigPOS.SubTipoERP) = UCase("2K8") Then
                    Btn_ConfirmaEntrega.Visible = True
                End If

            Else
                Btn_ConfirmaEntrega.Visible = False


            End If
            '### fin verificacion Sap B1 ###

        End If

        '3/4/2024
        '## campos cuyas categoria y grupo de articulos viene directamente del erp
        If Btn_GestionArticulos.Visible = True Then
            ' This reads back the visibility decided by the ERP blocks above, so it must stay
            ' after them.
            ActivarMaestrosCamposAdicionales()
        End If

        'Ocultamos los submenu que no deben ser visibles en el area del SENIAT segun se solicito 08/09/2016
        If Globales.ConfigPOS.FiltroSENIAT = True Then

            ' OfType skips subitems that are not ButtonItem, so those are never hidden. The four
            ' lines that follow re-show the only reports allowed under the SENIAT filter.
            For Each Submenu As DevComponents.DotNetBar.ButtonItem In Btn_ReptInventario.SubItems.OfType(Of DevComponents.DotNetBar.ButtonItem)()
                Submenu.Visible = False
            Next

            Btn_listadoexistencia.Visible = True

            Btn_ListadodePrecios.Visible = True

            Btn_ListadoAuditoriadeStock.Visible = True

            Bnt_AuditoriaPorDocumento.Visible = True

        Else

            ' Without the filter nothing is hidden; these seven reports are just forced visible.
            Btn_listadoexistencia.Visible = True
            Btn_ListadoExistenciaConsolidado.Visible = True

            Btn_ListadodePrecios.Visible = True

            Btn_ListadoArticulosSinMovimientos.Visible = True

            Btn_ListadoAuditoriadeStock.Visible = True

            Bnt_AuditoriaPorDocumento.Visible = True

            Btn_ListadoMovimientosPorProducto.Visible = True 'agregado 22/5/2023

        End If

        'Segun necesidades del cliente 2021/02/02
        If Globales.ConfigPOS.CierreCajaBackoffice = True Then
            Btn_ArquearCaja.Visible = True
            Btn_CerrarCaja.Visible = True
        Else
            Btn_ArquearCaja.Visible = False
            Btn_CerrarCaja.Visible = False
        End If

        '17/02/2021 Muestra o oculta el boton maestro de Motivos de ND Segun la configPos desde NORVALORAdmin
        If Globales.ConfigPOS.Modulos.ManejaNDebito = True Then
            Btn_MotivosNotaDebito.Visible = True
        Else
            Btn_MotivosNotaDebito.Visible = False
        End If

        '17/02/2021 Muestra o oculta el boton maestro de Motivos de NC Segun la configPos desde NORVALORAdmin
        If Globales.ConfigPOS.Modulos.NotaCredito.ManejaMotivoNC = True Then
            Btn_MotivoNc.Visible = True
        Else
            Btn_MotivoNc.Visible = False
        End If


        'Configuracion de permisos para modificar motivos de descuentos desde la configPos desde NORVALORAdmin
        If Globales.ConfigPOS.ManejaMotivosDescuentos = True Then
            Btn_MotivoDescuentos.Visible = True
        Else
            Btn_MotivoDescuentos.Visible = False
        End If

        'Configuracion de permisos para motivos de cambio de precios desde la configPos desde NORVALORAdmin
        If Globales.ConfigPOS.ManejaMotivosCambioPrecio = True Then
            Btn_MotivoCambioPrecio.Visible = True
        Else
            Btn_MotivoCambioPrecio.Visible = False
        End If

        '17/02/2021 muestra o oculta el boton reintegro de retencion segun la configuracion SumaRetencionEnPago del klkadmin
        If Globales.ConfigPOS.SumaRetencionEnPago = False Then 'Opcion para ocultar reintegro de retencion segun la config pos si suma o no la retencion en el pago
            Btn_ReintegroRetencionIVA.Visible = False
            Btn_ListadoReintegroRetencionesIVA.Visible = False
        Else
            Btn_ReintegroRetencionIVA.Visible = True
            Btn_ListadoReintegroRetencionesIVA.Visible = True

        End If

        'Muestra o oculta el boton maestro de repartidores segun sea el requerimiento de cada cliente
        If Globales.ConfigPOS.ManejaRepartidor = False Then
            Btn_Maestro_Repartidores.Visible = False
        Else
            Btn_Maestro_Repartidores.Visible = True
        End If

        '30/11/2021 muestra o oculta el boton maestro de Canales de venta segun sea el requerimitos del cliente 
        Btn_CanalesDeVenta.Visible = Globales.ConfigPOS.ManejaCanalesDeVenta


        'Formato de los grids
        Globales.FormatearGrid(Grd_vista1)
        Globales.FormatearGrid(grd_vista2)

        '##### Inicia Configuración InactivityTime #####
        If Globales.ConfigPOS.Interfaces.TimeLocked = "Nunca" Then 'No es requerido un inactivity time 14032019
            ' Only the exact text "Nunca" disables the lock. Any other value, including an empty
            ' one, starts the timer.
            Timer4.Stop()
            Timer4.Enabled = False
        Else
            Timer4.Enabled = True
            ' A 1 ms interval makes the first tick fire as soon as the message loop allows.
            Timer4.Interval = 1
            Timer4.Start()
        End If


        'Permisos para ocultar menu de reportes inventaro 3/11/2022
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Menu_OcultoReporteInvetario") = False Then
            ' Without the permission, the result matches the SENIAT block above.
            If Globales.ConfigPOS.FiltroSENIAT = True Then

                For Each Submenu As DevComponents.DotNetBar.ButtonItem In Btn_ReptInventario.SubItems.OfType(Of DevComponents.DotNetBar.ButtonItem)()
                    Submenu.Visible = False
                Next

                Btn_listadoexistencia.Visible = True

                Btn_ListadodePrecios.Visible = True

                Btn_ListadoAuditoriadeStock.Visible = True

                Bnt_AuditoriaPorDocumento.Visible = True

            Else

                Btn_listadoexistencia.Visible = True
                Btn_ListadoExistenciaConsolidado.Visible = True
                Btn_ListadodePrecios.Visible = True
                Btn_ListadoArticulosSinMovimientos.Visible = True
                Btn_ListadoAuditoriadeStock.Visible = True
                Bnt_AuditoriaPorDocumento.Visible = True

                Btn_ListadoMovimientosPorProducto.Visible = True 'agregado 22/5/2023

            End If

        Else
            ' With the permission, these seven reports are shown even when FiltroSENIAT hid them.
            ' Other inventory submenus hidden by the loop above stay hidden.
            Btn_listadoexistencia.Visible = True
                Btn_ListadoExistenciaConsolidado.Visible = True
                Btn_ListadodePrecios.Visible = True
                Btn_ListadoArticulosSinMovimientos.Visible = True
                Btn_ListadoAuditoriadeStock.Visible = True
                Bnt_AuditoriaPorDocumento.Visible = True
                Btn_ListadoMovimientosPorProducto.Visible = True

        End If

        '4/11/2022
        '### Inicio verificacion Backoffice Puro ###
        If Globales.ConfigPOS.ReporteConsolidado Then 'Es un Backoffice Puro y es el concolidador
            ' Integration setup and pending-documents list appear only on the consolidating back
            ' office.
            Btn_ConfigSucIntegracion.Visible = True
            Btn_ListadoDocumentosPorIntegrar.Visible = True
        Else
            Btn_ConfigSucIntegracion.Visible = False
            Btn_ListadoDocumentosPorIntegrar.Visible = False
        End If
        '### Fin verificacion Backoffice Puro ###

        '29/03/2023
        '### Inicio verificacion libros ###
        Dim blnHasAccessLibroInv As Boolean = Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Libro_de_inventario_Por_Calendario")
        Dim blnHasAccessLibroVent As Boolean = Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Libro_de_ventas_Por_Calendario")
        Dim blnHasAccessCalendariolibro As Boolean = Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Configuracion_Calendario_Libros")

        ' Any one of the three book permissions is enough to show the parametrized books menu.
        If (blnHasAccessLibroInv = True Or blnHasAccessLibroVent = True Or blnHasAccessCalendariolibro = True) Then
            Btn_LibrosParametrizados.Visible = True
        Else
            Btn_LibrosParametrizados.Visible = False
        End If
        '### Fin verificacion libros ###

        '20/2/2024
        '### Inicio verificacion tablas dinamicas ###
        Dim Hasaccessventas As Boolean = Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Panel_Ventas")
        Dim Hasaccessinventario As Boolean = Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Panel_Inventario")
        ' Either panel permission starts the dashboard timer at 1000 ms. If neither is held,
        ' Timer5 is left as it was; this method never stops it.
        If (Hasaccessventas = True Or Hasaccessinventario = True) Then
            Timer5.Enabled = True
            Timer5.Interval = 1000
            Timer5.Start()
        End If

    End Sub

    
End Class
