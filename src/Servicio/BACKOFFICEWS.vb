Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BACKOFFICEWSSoap", [Namespace]:="http://www.backoffice.example/")>  _
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' System.Threading is not among the imports, so each callback type is written fully
        ''' qualified. Dropping the qualifier first requires adding Imports System.Threading.
        ''' SendOrPostCallback is a delegate taking a single Object state argument, which is the
        ''' form that SynchronizationContext.Post accepts. None of these fields has an initializer,
        ''' so each starts as Nothing and their declaration order has no effect on behavior.
        ''' </summary>
        Private GetListadoAnticiposPorClienteOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' No event named GetSaldoAFavorCliente_EstadoCuenta_ListadoCompleted appears among the
        ''' event declarations below. The same holds for each field from the first one down to
        ''' GetBuscarCtaMerchantOperationCompleted, so none of them has a matching event to
        ''' subscribe to among these declarations.
        ''' </summary>
        Private GetSaldoAFavorCliente_EstadoCuenta_ListadoOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' GetListadoCotizacionesReporteOperationCompleted and
        ''' GetListadoCotizacionesOperationCompleted on the next line are separate fields. An edit
        ''' that turns one name into the other produces two declarations of one name, and VB rejects
        ''' that at compile time.
        ''' </summary>
        Private GetListadoCotizacionesReporteOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Each field is an instance member, so two BACKOFFICEWS objects never share a callback.
        ''' Assigning this field on one proxy leaves the same field on another proxy at Nothing.
        ''' </summary>
        Private GetListadoCotizacionesOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' A value for a field like this is made with New
        ''' System.Threading.SendOrPostCallback(AddressOf SomeSub), or by assigning AddressOf
        ''' SomeSub directly. VB's relaxed delegate conversion accepts a Sub that takes one Object,
        ''' and also one that takes no parameters at all.
        ''' </summary>
        Private GetCotizacionLineSeleccionNewOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Three fields share the GetListadoPromocionesActivas stem, and each holds its own
        ''' reference. Assigning one leaves the other two as they were.
        ''' </summary>
        Private GetListadoPromocionesActivasOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' A lambda such as Sub(s) ... can be stored here as well. Each evaluation of a lambda
        ''' expression produces a new delegate instance, which matters to any code that later
        ''' compares the stored value with a freshly written lambda.
        ''' </summary>
        Private GetListadoPromocionesActivasDetalleOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' A lambda stored in a field like this that refers to local variables keeps those
        ''' variables alive for as long as the field holds it. Setting the field back to Nothing
        ''' releases them.
        ''' </summary>
        Private GetListadoPromocionesActivasByArticuloOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' GiftCars is the exact spelling of this identifier, while later fields use GiftCard. VB
        ''' ignores only letter case, not letter order, so a reference written with the other
        ''' spelling names a member that is not declared here.
        ''' </summary>
        Private GetReporteGiftCarsOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Reading an unassigned field such as this one yields Nothing. Calling Invoke on Nothing
        ''' raises NullReferenceException, so a Nothing test has to come before any direct call
        ''' through the field.
        ''' </summary>
        Private GetReporteWalletsOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' A callback made from an instance method keeps that method's object reachable while it is
        ''' stored here. Because the field lives as long as the proxy does, the proxy's lifetime
        ''' bounds how long that object is held.
        ''' </summary>
        Private GetHistoricoTransaccionesWalletsOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Two SendOrPostCallback values built from the same method on the same target object are
        ''' equal under Equals. A delegate recreated from the same AddressOf therefore still matches
        ''' the one already stored.
        ''' </summary>
        Private GetHistoricoTransaccionesGrupoWalletsOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Delegate.Combine can merge two SendOrPostCallback values into one that calls both in
        ''' order. A plain assignment to this field does not do that; it drops whatever value was
        ''' there before.
        ''' </summary>
        Private GetListaTransaccionesWalletsOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' The field is neither ReadOnly nor Shared, so any member of the class may overwrite it at
        ''' any time. A later assignment replaces the previous delegate rather than adding to it,
        ''' unlike AddHandler on an event.
        ''' </summary>
        Private GetListadoDocumentosPorIntegrarOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Writing a reference to a field is atomic in .NET, so a reader on another thread sees
        ''' either Nothing or a complete delegate, never a torn value. A test for Nothing followed
        ''' by an assignment is still two steps, though, and two threads can both see Nothing and
        ''' both assign.
        ''' </summary>
        Private CreateAuditoriaOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Reflection reaches a private instance field like this one only with
        ''' BindingFlags.NonPublic Or BindingFlags.Instance. Type.GetField called without those
        ''' flags returns Nothing for it.
        ''' </summary>
        Private GetAuditoriaSistemaOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Because the field is Private, removing or renaming it can only affect code inside this
        ''' class, and the compiler reports every such use. Assemblies that reference this one
        ''' cannot bind to it.
        ''' </summary>
        Private GetAuditoriaSistemaTipoAccionALLOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' SendOrPostCallback is the callback parameter type of the protected
        ''' InvokeAsync(methodName, parameters, callback, userState) that this class inherits from
        ''' SoapHttpClientProtocol. When a callback is supplied there, the library calls it once for
        ''' that operation, with an InvokeCompletedEventArgs boxed as its single Object argument.
        ''' </summary>
        Private GetNextCuentaNumberOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Last of the leading fields that have no matching Completed event. The run of field and
        ''' event pairs begins on the next line.
        ''' </summary>
        Private GetBuscarCtaMerchantOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Pairs with DeleteCtaMerchantCompleted, the first event declared. From here to
        ''' InsertDebitoGrupoWalletOperationCompleted, and again from
        ''' CreateUpdateCajaOperativaOperationCompleted to the end, the fields and events appear in
        ''' the same order. Comparing the two lists side by side therefore lines each field up with
        ''' its event.
        ''' </summary>
        Private DeleteCtaMerchantOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' A callback handed to InvokeAsync is posted through an AsyncOperation that is created
        ''' when the call starts, so it runs on the SynchronizationContext current at that moment.
        ''' Started from a Windows Forms or WPF UI thread, it runs on that UI thread; with no
        ''' context, it runs on a thread-pool thread.
        ''' </summary>
        Private GetCuentaMerchantSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Inside such a callback, DirectCast(state,
        ''' System.Web.Services.Protocols.InvokeCompletedEventArgs) recovers the arguments.
        ''' DirectCast to any other type throws InvalidCastException, while TryCast returns Nothing
        ''' instead.
        ''' </summary>
        Private CreateUpdateCuentaMerchantOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' InvokeCompletedEventArgs.Results is guarded. Reading it when Error is set throws
        ''' TargetInvocationException wrapping that error, and reading it when Cancelled is True
        ''' throws InvalidOperationException, so Error and Cancelled must be checked before Results.
        ''' </summary>
        Private GetBancosMerchantSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' A SOAP fault or transport failure during an InvokeAsync call does not throw at the call
        ''' site. It reaches the callback through the Error property, so the callback is the place
        ''' where such failures surface.
        ''' </summary>
        Private GetVentasGlobalesOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' InvokeAsync keeps outstanding calls keyed by userState and rejects a userState object
        ''' that is still in use with ArgumentException. Two overlapping calls therefore need
        ''' distinct state objects, for example two separate New Object() instances.
        ''' </summary>
        Private GetVentasGlobalesFormaPagoOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Results is an Object array. For a call that returns a value, Results(0) holds that value
        ''' and any ByRef values follow in order, each needing a cast to its declared type. For
        ''' example, a String return comes back as CStr(Results(0)).
        ''' </summary>
        Private GetVentasGlobalesBSOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Cancelling through the inherited CancelAsync with the same userState ends the call with
        ''' Cancelled set to True. The callback still runs once and carries that flag.
        ''' </summary>
        Private GetVentasGlobalesUSDOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Post is asynchronous. When the operation was started on a UI thread, the callback cannot
        ''' run until that thread returns to its message loop, so the statements after the
        ''' InvokeAsync call always finish first there.
        ''' </summary>
        Private GetArticulosVendidosGlobalesOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Blocking a UI thread while waiting for a callback that is posted to that same thread
        ''' never ends. The posted callback cannot run until the wait releases the thread.
        ''' </summary>
        Private GetArticulosVendidosCategoriaOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Without a SynchronizationContext, callbacks for two operations can run at the same time
        ''' on different pool threads. Any shared state they both touch then needs locking.
        ''' </summary>
        Private GetCantidadesVendidasCategoriaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloMasVendidoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetInfoAppPOSOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFechaServidorOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertOrUpdateTransaccionPOSOperationCompleted As System.Threading.SendOrPostCallback
        Private GetEtiquetaZPLByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetEtiquetasAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetHabladoresAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloConsultaEtiquetasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloTodosBusquedaEtiquetaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNumeroGuiaEtiquetaAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosEtiquestasGuia_ByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGuiaEtiqueta_byNumOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteorUpdate_EtiquetasListaGuiaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFacturasenEsperaAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFacturaLineEnEsperaEliminarOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteFacturasEnEsperaOperationCompleted As System.Threading.SendOrPostCallback
        Private SincronizarImagenInventarioSAPOperationCompleted As System.Threading.SendOrPostCallback
        Private ImagenInventarioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTablasFacturasByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdatePedidosMasivosTransOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificaFacturaEnEsperaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoFacturasTotalDescuentoOperationCompleted As System.Threading.SendOrPostCallback
        Private ConsultarVentasDetalleOperationCompleted As System.Threading.SendOrPostCallback
        Private ConsultarVentasConDescuentoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFacturaLineReporteDesctoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteTopVentasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetEnvioArticuloReposicionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReposicionTablaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteVentasPorClienteOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteVentasPorClienteLineOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteFacturasPorClienteTodasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetOperacionesPorHoraOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteCostoGananciaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteCostoGananciaByFechaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteComisionPorVendedorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteComisionPorGrupoArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteVentasPorVendedoresOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteComisionPorCobroCabeceraOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteComisionPorCobroDetalleOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoFacturasSinDespacharOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoFacturasSinDespacharDetallesOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteListadoFacturasSinDespacharOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoFacturasDespachadasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoFacturasDespachadasDetallesOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteListadoFacturasDespachadasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteComisionPorRepartidorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoVentasPorProductoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoVentasPorProductoResumidoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteComisionPorMarcaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoFacturasCreditoCabeceraOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDetallesVentasCreditoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoAbonosFacturasCreditoCabeceraOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDetallesAbonosVentasCreditoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoAbonosFacturasCreditoReporteOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoFacturasCreditoPorCobrarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoFacturasCreditoPlazoVencidoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFacturasPorCasheaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFacturasPorCasheaTodasOperationCompleted As System.Threading.SendOrPostCallback
        Private ConsultarNotasCreditoGeneralesOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' The trailing 1 is part of the name, and no field without it is declared here. Any lookup
        ''' by the shorter name does not reach this field.
        ''' </summary>
        Private GetNotaCreditoLineSeleccionNew1OperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoOrdenEntregaGeneralOperationCompleted As System.Threading.SendOrPostCallback
        Private GetOrdenEntregaLineSeleccionOperationCompleted As System.Threading.SendOrPostCallback
        Private ConsultarPagosFormaPagoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoVentasXFormaPagoTodasCajasBancosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoVentasXFormaPagoXCajaBancoOperationCompleted As System.Threading.SendOrPostCallback
        Private ConsultarAbonosFactCreditoTodasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoCobrosPorDocumentoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetRespuestasAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteRespuestasMerchantOperationCompleted As System.Threading.SendOrPostCallback
        Private ConsultarPagosOtrasMonedasOperationCompleted As System.Threading.SendOrPostCallback
        Private ConsultarPagosOtrasMonedasTodosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetConsultarSerialesCodigoFechaMontoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetConsultarSerialesCodigoFechaTipoMonedaOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' At this length the name is still well within VB's 1023-character limit for identifiers.
        ''' </summary>
        Private GetConsultarSerialesCodigoFechaTipoMonedaDenominacionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetConsultarSerialesOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' The underscore after Get is an ordinary identifier character. VB allows an underscore
        ''' anywhere in a name, and lets a name begin with one only when another identifier
        ''' character follows.
        ''' </summary>
        Private Get_ReportePagosIGTFOperationCompleted As System.Threading.SendOrPostCallback
        Private Get_ReportePagosIGTFAgrupadoFormapagoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFpagoAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteSobranteOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteSobranteTodasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteVueltosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteVueltosEfectivoDecimalOperationCompleted As System.Threading.SendOrPostCallback
        Private GetLibrodeVentasDetalladoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetLibrodeVentasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetLibrodeVentasGeneralByParametrosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetParametrizacionCajaLibrodeVentasOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateOrUpdateParametrizacionCajaLibrodeVentasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetLibrodeInventarioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetLibrodeInventarioByParametrosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteReintegroRetencionIVAOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosSinMovimientoEstructuraOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosSinMovimientoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAuditoriaStockNewOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAuditoriaPorDocumentosStockOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoDocumentoAuditoriaStockAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoPreciosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoExistenciaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAuditoriaActualizaExistenciaAllOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' This field and the next one differ only by the trailing 1, which is part of the
        ''' identifier. They are two distinct fields that exist side by side, so removing either one
        ''' is not a rename of the other.
        ''' </summary>
        Private GetAuditoriaActualizaExistenciaUsuarioAll1OperationCompleted As System.Threading.SendOrPostCallback
        Private GetAuditoriaActualizaExistenciaUsuarioAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoFacturasArticulosTodas_NewOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoMovimientoPorProductoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoMovimientoPorProductoResumidoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoInsuficienciasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoInsuficiencias_articuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoMovimientosCajaTodasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoMovimientosCajaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetInventarioFinancieroActualOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteMercanciaConStockNegativoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteTrasladosMercanciaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteRecepcionMercanciaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteMovimientoProductosTipoDocOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteMovimientoProductosTipoDocPorArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private ReporteAuditoriaCambiosPreciosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteDisponibilidadSerialArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteAuditoriaSerialArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoMotivosMermaOperationCompleted As System.Threading.SendOrPostCallback
        Private Get_ReporteDeArticulosNoExhibidosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoRecuentoDeInventarioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetOperadoresRecuentoInventario_SelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteArticulosVentaControladaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteMaestradeArticulosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteComprasProveedoresOperationCompleted As System.Threading.SendOrPostCallback
        Private Get_ReporteDeVentasVsComprasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoVentasPorArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoComprasPorArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteAuditoriaCambiosPreciosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoCierresTodasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoCierresAgrupadoCajasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoCierresOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoCierresFechaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteCierreCajaDesgloseOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteIODOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoSubReporteIODOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' The 1 in the middle makes this a field separate from
        ''' GetListadoSubReporteIODOperationCompleted above. Nothing in either declaration relates
        ''' the two.
        ''' </summary>
        Private GetListadoSubReporte1IODOperationCompleted As System.Threading.SendOrPostCallback
        Private GetReporteCuadreCajaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoCierreDeTurnoFormaPagoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoCierreDeTurnoFormaPagoAgrupadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteEgresosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteEgresosLineOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMotivosEgresosRealizadosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTenedoresdeValorEgresosRealizadosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUsuariosEgresosRealizadosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteIngresosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoReporteIngresosLineOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMotivosIngresosRealizadosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTenedoresdeValorIngresosRealizadosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUsuariosIngresosRealizadosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoAnticiposPorCajaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComprobantesIVA_RelacionadosByNroDocumentosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComprobantesRetencionISLR_AllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDocumentosPendienteRetencionISLR_AllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComprobanteRetencionISLROperationCompleted As System.Threading.SendOrPostCallback
        Private GetDesgloseComprobanteRetencionISLRByDocNumOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateComprobantesRetencionISLR_TransOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateComprobantesRetencionISLR_AnuladoByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComprobantesISLR_RelacionadosByNroDocumentosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetPagosProveedores_AllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDocumentosPorPagarByProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetPagoProveedorByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateComprobantePagoProveedor_TransOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateComprobantePagoProveedor_AnuladoByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetPagosRelacionadosByNroDocumentosOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertarAuditoriaStockKLKPOSOperationCompleted As System.Threading.SendOrPostCallback
        Private GetOrdenByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBuscarOrdenSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateOrdenDeCompraOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextOrdenNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateOrdenDeCompraAnuladoByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificaEntradaEnlazadaOrdenDeCompraByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateDocStatusOrdenDeCompraOperationCompleted As System.Threading.SendOrPostCallback
        Private GetEntradaByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetEntradaFromOrdenByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateEntradaMercanciaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextEntradaNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateNORVALOREntradaHDRAnuladoByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBuscarEntradaSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBuscarOrdenSelectAll_To_EntradaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadSerialesArticulosByEntradaAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadLotesArticulosByEntradaAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadUbicacionesArticulosByEntradaAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadExistenciaArticulosByEntradaAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteEntradaPreliminarByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificacionSerial_Articulo_EntradaPreliminarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificacionIMEI_Articulo_EntradaPreliminarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificarReferenciaEntradaDeMercanciaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextAjusteInventarioNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAjusteInventarioAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAjusteInventarioByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateAjusteInventarioOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteAjusteInventarioPreliminarByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificacionSerial_Articulo_AjusteInventarioPreliminarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextCodAjusteInventarioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAjusteInventarioLineSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAjusteInventarioLineSelectRowNewERPOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateAjusteInventarioSalidaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAjusteInventarioAllNewOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextTrasladoCorrelativoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTrasladoMercanciaByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTrasladoMercanciaSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateTrasladoMercanciaOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteTrasladoPreliminarByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadExistenciaArticulosByTrasladoAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTrasladosMercanciaPorRecepcionarAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTrasladoMercanciaPorRecepcionarByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateTrasladoMercancia_RecibidoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBuscarTrasladoRecibidoSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFacturaProveedorByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateFacturaProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextFacturaProveedorNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateNORVALORFacturaProveedorHDRAnuladoByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBuscarFacturaProveedorSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadSerialesArticulosByFacturaProveedorAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadLotesArticulosByFacturaProveedorAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteFacturaProveedorPreliminarByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificacionSerial_Articulo_FacturaProveedorPreliminarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificarReferenciaFacturaProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNotaCreditoProveedorByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNotaCreditoProveedorFromFacturaProveedorByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateNotaCreditoProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextNotaCreditoProveedorNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBuscarNotaCreditoProveedorSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteNotaCreditoProveedorPreliminarByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListaSeriales_FacturaProveedorByNumDocOperationCompleted As System.Threading.SendOrPostCallback
        Private GetLotesFacturaProveedorByNumDocOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUbicacionesFacturaProveedorByNumDocOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloFacturaProveedorAllBusquedaTo_NCPOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloFacturaProveedorTo_NCPOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificarReferenciaNotaCreditoProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateRecibidoEntregaSapOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateRechazadoEntregaSapOperationCompleted As System.Threading.SendOrPostCallback
        Private Get_EntregasSAPLineOperationCompleted As System.Threading.SendOrPostCallback
        Private Get_EntregasSapSerialOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateCantidadesContadasEntregaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetEntregaSapSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetEntregaSapAuditoriaOperationCompleted As System.Threading.SendOrPostCallback
        Private Get_EntregasSAPLineAuditoriaOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateAuditoriaEntregaRecibidaOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateExistenciaAuditoriaOperationCompleted As System.Threading.SendOrPostCallback
        Private AgregarLineaFacturaProveedorSAPOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateCostoArticuloEMOperationCompleted As System.Threading.SendOrPostCallback
        Private Get_TransacionalEntregasProfitLineOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAlmacenPosTransaccionalEntregaProfitOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' The digits inside the name are allowed, because VB identifiers only forbid a digit as
        ''' the first character.
        ''' </summary>
        Private CreateTrasladoDestinoProfit2K8OperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateTransaccionalEntregaProfitRecibidoOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateTransaccionalEntregaProfitRechazadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTransaccionalEntregaProfitSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextSolicitudTrasladoCorrelativoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSolicitudTrasladoMercanciaByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSolicitudTrasladoMercanciaSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateSolicitudTrasladoMercanciaOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteSolicitudTrasladoPreliminarByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSolicitudesTrasladosMercanciaPorProcesarAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSolicitudTrasladoMercanciaPorProcesarByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTrasladoMercanciaFromSolicitudByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateDocStatusSolicitudTrasladoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUnidadesDisponiblesGalponOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateEstatusReposicionOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteReposicionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDiferenciaFechaReposicionOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateReposicionOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateReposicionOperationCompleted As System.Threading.SendOrPostCallback
        Private ConsultarVentasGeneralesOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDetalleListaVentasGeneralOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCobrosSeleccionOperationCompleted As System.Threading.SendOrPostCallback
        Private ConsultarLineaCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextComboNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertOrUpdateExistenciaComboOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloAltComboBusquedaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetConsultarPromocionHDROperationCompleted As System.Threading.SendOrPostCallback
        Private GetPromocionSelectByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetPromocionHdrSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetPromocionLineSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetPromocionListaPreciosSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloPromocionBusquedaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoPromocionOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdatePromocionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextPromocionNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetPromocionGrupoLineSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListasPrecioBuscadorPromocionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextGrupoPromocionNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGruposPromocionBuscadorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoPromocionSelectInfoByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateGrupoPromocionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoPromocionVerificaAsignacionByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGiftCardAllOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' The identifier is spelled GitfCard, as in GetGitfCardVerifyExistsOperationCompleted,
        ''' while the neighbouring fields use GiftCard. Code has to use each spelling exactly as
        ''' declared.
        ''' </summary>
        Private GetGitfCardSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateAsignacionGiftCardOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateGiftCardOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteGiftCardOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCobroByGiftCardOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateSaldoGiftCardOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCaja_FormaPagoGiftCardOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGitfCardVerifyExistsOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateRecargaGiftCardOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateEstatusGiftCardOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextSorteoNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetConsultarSorteosHDROperationCompleted As System.Threading.SendOrPostCallback
        Private GetSorteosActivosSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSorteoSelectByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateSorteoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetParametrizacionFidelizacionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextFidelizacionNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFidelizacionSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFidelizacionesActivasSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFidelizacionesActivasSelectorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFidelizacionSelectAllBuscadorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFidelizacionSelectByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateOrUpdateFidelizacionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetWalletAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetWalletSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCobroByWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateSaldoWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCaja_FormaPagoWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private GetWalletVerifyExistsOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateRecargaWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateDebitoWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateEstatusWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private GetWalletVerificaTipoMonedaExistsOperationCompleted As System.Threading.SendOrPostCallback
        Private GetWalletPlantillaExportacionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoWalletAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoWalletByUsuarioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoWalletByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoWalletAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateGrupoWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteGrupoWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertRecargaGrupoWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertDebitoGrupoWalletOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' From this field through GetCajaOperativaSelectAll1OperationCompleted, no event with the
        ''' matching Completed name appears among the declarations below. The event list goes
        ''' straight from InsertDebitoGrupoWalletCompleted to CreateUpdateCajaOperativaCompleted.
        ''' </summary>
        Private GuardarAccesoWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAccesosUsuarioWalletOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextCampaniaDonacionNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCampaniasDonacionesAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCampaniasDonacionesActivasSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCampaniaDonacionSelectByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateCampaniaDonacionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBuscarSaldoDisponibleOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateSaldoDisponibleRestaOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateSaldoDisponibleSumaOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateSaldoDisponibleOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdate_AuditoriaBovedaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCajaOperativaAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAperturaCajaOperativaEgresoAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCajaOperativaSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCajaOperativaSelectPrincipalyAbiertasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCajaOperativaLineCompactaHijaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAperturaCajaOperativaEgresoSelectOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' The trailing 1 belongs to the identifier, and no field named
        ''' GetCajaOperativaSelectAllOperationCompleted is declared alongside it. Code that looks
        ''' for the name without the 1 finds nothing here.
        ''' </summary>
        Private GetCajaOperativaSelectAll1OperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Pairs with CreateUpdateCajaOperativaCompleted, where the second run of matching fields
        ''' and events begins. That run continues in the same order to GetSucursalesAll.
        ''' </summary>
        Private CreateUpdateCajaOperativaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextAperturaCajaNumberEgresosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAperturaCajaOperativaSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateCajaSaldoAnteriorOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateAperturaCajaEgresoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateAperturaCajaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoEgresoAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMovimientoBovedaCorrelativoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMovimientosBovedaAllOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' VB source may write this name with a capital B after Get, but reflection lookups such as
        ''' Type.GetField compare the declared casing exactly unless BindingFlags.IgnoreCase is
        ''' passed. For reflection, the lowercase b matters.
        ''' </summary>
        Private GetbuscarMovimientosBovedaHDROperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdate_MovimientoBovedaOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateMoviminetoBovedaEgresoAnuladoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoIngresoAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMovimientoBovedaCorrelativoIngresosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMovimientosBovedaIngresosAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetbuscarMovimientosBovedaHDR_IngresosOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdate_MovimientoBovedaIngresosOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateMoviminetoBovedaIngresoAnuladoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTrasladoBovedaAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdate_TrasladoBovedaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetbuscarTrasladosBovedaHDROperationCompleted As System.Threading.SendOrPostCallback
        Private GetValesSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetValesLineSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetValesHDRSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetValesAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetValesCorrelativoOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Underscores are significant in identifiers, unlike letter case. Create_Vales and
        ''' CreateVales would name different members, and
        ''' CreateUpdate_Vales_facturaOperationCompleted is a field of its own.
        ''' </summary>
        Private Create_ValesOperationCompleted As System.Threading.SendOrPostCallback
        Private GetValesfacturasAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetValesAConciliarAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloValeFacturasTodosOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdate_Vales_facturaOperationCompleted As System.Threading.SendOrPostCallback
        Private Cerrar_ValeOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteValesFacturaOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdatePaseBovedaAprobadoTransOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBovedaLineSelectRowOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdatePaseBovedaLineRechazadoOperationCompleted As System.Threading.SendOrPostCallback
        Private ListadoPasesLiberadosRechazadosXEstatusOperationCompleted As System.Threading.SendOrPostCallback
        Private ListadoTodosPasesLiberadosRechazadosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComprobantesRetencionIVA_AllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDocumentosPendienteRetencionIVA_AllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComprobanteRetencionIVAOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDesgloseComprobanteRetencionIVAByDocNumOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateComprobantesRetencionIVA_TransOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateComprobantesRetencionIVA_AnuladoByIdOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' VB compares identifiers without regard to case, so
        ''' GetSubGrupo_SelectAllByCodigoOperationCompleted written anywhere in this class refers to
        ''' this same field. Adding a second field whose name differs from an existing one only by
        ''' letter case does not compile.
        ''' </summary>
        Private GetSUBGRUPO_SelectAllByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSubgrupo_SelectAllByGrupoArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSubGrupoAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteSUBGRUPOOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateSubgrupoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListaArticuloByMarcaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMarcaByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateMarcaOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteMarcaByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextMarcaNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMarcaAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextDepartamentoNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDepartamentoSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDepartamentoSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteDepartamentoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateDepartamentoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListaArticuloByDepartamentoOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateDepartamentoEnNORVALOR_SAP_ARTICULOOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCategoriasByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCategoriaAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCategoriasAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateCategoriaOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteCategoriaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTexturasByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTexturaAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTexturasAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateTexturaOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteTexturaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComposicionByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComposicionAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComposicionAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateComposicionOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteComposicionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaGeometricaByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaGeometricaAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaGeometricaAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateFormaGeometricaOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteFormaGeometricaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetColoresByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetColorAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetColoresAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateColoresOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteColoresOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoArticuloByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoArticuloAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoArticuloAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateTipoArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteTipoArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoUndMedidaMaestroByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUnidadesMedidaByGrupoUMOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUnidadesMedidaByCodArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUndMedidaByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUndMedidaByCodigoProfitOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUndMedGrpUMAsignadaArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoUndMedidaAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateGrupoUndMedidaOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteGrupoUndMedidaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGruposUnidadesMedidaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGruposUnidadesMedidaAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUnidadesMedidaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUnidadesMedidaAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUndMedidaAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateUnidadMedidaOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteUndMedidaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetClienteEstructuraOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDireccionesClienteByCodClienteOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateClienteBackOfficeOperationCompleted As System.Threading.SendOrPostCallback
        Private GetClienteSelectRifOperationCompleted As System.Threading.SendOrPostCallback
        Private GetClienteSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoClientesOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadoClientesTipoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoClienteAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoClienteSelectorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetProveedorByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateOrUpdate_ProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private VerificaProveedorAEliminarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetProveedoresAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoProveedorAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCondicionesDeCreditoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVendedorSapB1AllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSapVendedoresAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVendedorActivosAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSapVendedoresByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextIdVendedoresOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertVendedorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetRepartidoresAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetRepartidoresActivosAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetRepartidorByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextIdRepartidorOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertOrUpdateRepartidorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoFormaPagoAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormasDePagoByTipoFormaPagoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextFormasPagoNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateCondicionPagoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateFormapagoPagoSucursalOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteFormaPagoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaPagoAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaPagoSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaPagoByTipoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaPagoSucursalSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaPagoSucursalSelectByCodSucursalOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaPagoAll_MultiSelectorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoPagoSelectorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaPagoSelectorPromocionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBancoIntAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCajasERPOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCuentaBancoAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTarjetaAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoFormaReintegroAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormasDeReintegroByTipoFormaReintegroOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextFormasReintegroNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateFormaReintegroOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateFormaReintegroSucursalOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteFormaReintegroOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaReintegroAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaReintegroSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaReintegroSucursalSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaReintegroSucursalSelectByCodSucursalOperationCompleted As System.Threading.SendOrPostCallback
        Private GetFormaReintegroAll_MultiSelectorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBancoAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetPlandeCuentaSapAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetImpuestosSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        Private ConsultarCombosOperationCompleted As System.Threading.SendOrPostCallback
        Private CrearUpdateComboOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComboSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdatePreciosComboOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAlmacenesAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAlmacenSapOrigenTrasladoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAlmacenesMaestroOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextAlmacenNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAlmacenByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateExistenciasAlmacenOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateAlmacenOperationCompleted As System.Threading.SendOrPostCallback
        Private GetParametrizacion_Almacenes_ByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAlmacenParametrizacionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUbicacionByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUbicacionesByAlmacenOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerificacionBloquearUbicacionOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateUbicacionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUltimaUbicacionDeEntradaByAlmacenOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUbicacionesArticuloByAlmacenOperationCompleted As System.Threading.SendOrPostCallback
        Private GetExistenciaUbicacionArticuloByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextIdMotivosNotaDebitoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMotivosNotaDebitoByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertarMotivosNotaDebitoOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteMotivoNotaDebitoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextIdMotivosDescuentosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMotivosDescuentosByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertarMotivosDescuentosOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteMotivoDescuentosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextIdMotivosCambioPrecioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMotivosCambioPrecioByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertarMotivosCambioPrecioOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteMotivoCambioPrecioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextIdMotivosNCOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMotivosNCByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertarMotivosNCOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteMotivoNCOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMotivosAjusteOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Because case is ignored, GetMotivosAjusteAllOperationCompleted written anywhere in the
        ''' class names this same field. It is a separate member from
        ''' GetMotivosAjusteOperationCompleted on the line above, which has no All.
        ''' </summary>
        Private GetMotivosAjusteALlOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCuentaContableMotivoAjusteOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextIdMotivosAjusteInvOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMotivosAjusInvByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertarMotivosAjustesInvOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteMotivoAjusteInvOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextIdCanalDeVentaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCanalDeVentaByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertarUpdateCanalDeVentaOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteCanalDeVentaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextIdMedioDeEnvioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMedioDeEnvioByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertarUpdateMedioDeEnvioOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteMedioDeEnvioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListasDePrecioVentaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListasDePrecioSAPB1OperationCompleted As System.Threading.SendOrPostCallback
        Private GetListasPrecioBuscadorSelectorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextCodListaPrecioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListaPrecioDefaultOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdate_ListaPrecioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListaPrecioByIdOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListaPrecioBaseAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreatePreciosArticulosByListaBaseOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdatePreciosArticulosByListaBaseOperationCompleted As System.Threading.SendOrPostCallback
        Private VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloConsultaPrecioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloConsultaPrecioByListaPrecioOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosConsultaFromListOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloTodosBusquedaAlmacenOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloTodosBusquedaByFiltroOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosBusquedaByFiltroOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloTodosBusquedaGeneralOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloAByCodBusquedaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListadeArtAlmacenOrigenOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosPorAlmacenOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosPorProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosPorAlmacenGrupoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloExistenciaPorAlmacenOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosTodosBusquedaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMotivosFinancierosComprasAllBusquedaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMotivoServicioCompraByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosPreciosByListaPrecioOperationCompleted As System.Threading.SendOrPostCallback
        Private Update_PreciosOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Update_PreciosMGOperationCompleted and Update_PreciosSAPARTICULOSMGOperationCompleted
        ''' are independent fields that share a prefix with Update_PreciosOperationCompleted. A
        ''' plain text search for the shortest name also matches the longer ones, so edits made by
        ''' search need whole-word matching.
        ''' </summary>
        Private Update_PreciosMGOperationCompleted As System.Threading.SendOrPostCallback
        Private Update_PreciosSAPARTICULOSMGOperationCompleted As System.Threading.SendOrPostCallback
        Private Update_PreciosSAPARTICULOSOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCambiosDePreciosPorConfirmarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNotificacionCambiosDePreciosPorConfirmarOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateConfirmacionCambiosDePreciosTransOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateExistenciaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetExistenciasSucursalesOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUnidadesDisponiblesPorSucursalOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMaestroArticuloByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteArticulosOperationCompleted As System.Threading.SendOrPostCallback
        Private VerificaExistenciaCeroOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVerifacaAnyTransactionArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateArticulosKLKPOSOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticuloAllBusquedaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosSapSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateCostoArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTablaAdicionalSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTablaAdicionalSelectByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private InsertOrUpdateTablaAdicionalOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteTablaAdicionalByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private VerificarCodigoCampoAdicionalEnUsoOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' 03 and 05 are written with a leading zero as part of the identifiers. A reference
        ''' spelled Adicional3 or Adicional5 does not resolve to either field.
        ''' </summary>
        Private GetAdicional03SelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetAdicional05SelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBarrasPOSOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCodBarrasByCodArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteBarrasByCodArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateBarrasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetItemCodeByCodeBarPOS_SAP_ArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetBarrasAllOperationCompleted As System.Threading.SendOrPostCallback
        Private VerificarSerialUnicoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponiblidaSerial_ArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateIMEIDisponibleOperationCompleted As System.Threading.SendOrPostCallback
        Private CheckIMEI_DisponibleOperationCompleted As System.Threading.SendOrPostCallback
        Private IsImeiExistsOperationCompleted As System.Threading.SendOrPostCallback
        Private Buscar_IMEISerial_ArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private VerificarIMEIUnicoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDisponiblidaIMEI_ArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetLoteByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetLotesByCodArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArticulosGruposOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextGrupoArticuloNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoArticuloSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoArticulo_SelectAllByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGrupoAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteGrupoArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateGrupoArticuloOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' This is the only field whose name begins with a lowercase letter. Only the letters
        ''' matter to the compiler, so the casing has no effect on how it is bound.
        ''' </summary>
        Private sp_NORVALOR_GetGrupoArticulos_ByCodArticuloOperationCompleted As System.Threading.SendOrPostCallback
        Private GetGruposArticulosVentaControladaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextSubgrupoNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSubgrupo_SelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetParametrizacionSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateParametrizacionesOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMonedasSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetMonedasTiendaAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetClienteContadoSAPOperationCompleted As System.Threading.SendOrPostCallback
        Private GetParametrizacionesSucursalAllOperationCompleted As System.Threading.SendOrPostCallback
        Private Get_ParametrizacionTickeraOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateParametrizacionTickeraOperationCompleted As System.Threading.SendOrPostCallback
        Private GetParametrizacionSerialOMSolicitadoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateParametrizacionSerialesOMOperationCompleted As System.Threading.SendOrPostCallback
        Private GetParametrizacionBalanzasSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetParametrizacionBalanzasModelosAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetParametrizacionBalanzasSelectByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSerieSapAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetPaisesOperationCompleted As System.Threading.SendOrPostCallback
        Private GetEstadosByCodPiasOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCondadosByCodEstadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDistritosByCodCondadoOperationCompleted As System.Threading.SendOrPostCallback
        Private CargarEmpresaOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateEmpresaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetRetencionesAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetConfiguracionRetencionesAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetRetencionAllByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetRetencionAllByTipoRetOperationCompleted As System.Threading.SendOrPostCallback
        Private GetRetencionAllByCodClienteOperationCompleted As System.Threading.SendOrPostCallback
        Private GetRetencionAllByCodProveedorOperationCompleted As System.Threading.SendOrPostCallback
        Private CrearUpdateRetencionesOperationCompleted As System.Threading.SendOrPostCallback
        Private GetVericacionAsignasionCodRetencionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetComprobantesRetencionPorReintegroOperationCompleted As System.Threading.SendOrPostCallback
        Private CrearSolicitudReintegroRetencionIVAOperationCompleted As System.Threading.SendOrPostCallback
        Private AnularSolicitudReintegroRetencionIVAOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoContribuyentesAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoContribuyenteByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTipoContribuyenteAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateTipoContribuyenteOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteTipoContribuyenteOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCajaSelectCorrelativosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNextCajasNumberOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCajaSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateCajaOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteCajaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetInfoCajaByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCajas_TotalesyEstatusOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_MovimientosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_MovimientosNCOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_VueltosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_Vueltos_Efectivo_EOMOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_FondoDeCajaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_EgresosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_ReintegrosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_EgresosNCOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_AnticiposGeneradosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_FacturaDeContadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_FacturaCreditoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTotales_OMOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_PaseBovedaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_IGTFOperationCompleted As System.Threading.SendOrPostCallback
        Private GetStructuraTablasCierreOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueoCaja_MontosporVendedorOperationCompleted As System.Threading.SendOrPostCallback
        Private NORVALORCierreDeCaja_XOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCierre_X_ReporteOperationCompleted As System.Threading.SendOrPostCallback
        Private NORVALOR_ARQUEOCAJA_TURNO_Update_XOperationCompleted As System.Threading.SendOrPostCallback
        Private UpdateCorrelativoCorteXOperationCompleted As System.Threading.SendOrPostCallback
        Private GetArqueosXSinEjecutarOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateAperturaCajaUserOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCierre_Z_MovimientosCajaOperationCompleted As System.Threading.SendOrPostCallback
        Private NORVALOR_CIERRE_Z_ArqueosXOperationCompleted As System.Threading.SendOrPostCallback
        Private NORVALOR_CIERRE_Z_VerificaCantCierresXOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateCierreDeCajaZ_TransOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCierreCajaSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTotalFacturadoPorCajaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetTotalVentaPorZOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCierresSinEjecutarOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCorreoNotificacionOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCorreoNotificacionAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateParametrizacionNotificacionesEmailOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNumerosNotificacionSMSOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNumerosNotificacionSMSAllOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateParametrizacionNotificacionesSMSOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUsuariosSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateUsuariosOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteUsuariosOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUsuariosAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetEncargadoSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUsuariosAppMovilAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUsuariosAppMovilByCodigoOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateUsuariosAppMovilOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteUsuariosAppMovilOperationCompleted As System.Threading.SendOrPostCallback
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback
        Private DataUserLoginOperationCompleted As System.Threading.SendOrPostCallback
        Private ValidaClaveOperationCompleted As System.Threading.SendOrPostCallback
        Private GetModulosSecurityOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNivelUsuariosAllOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNivelUsuariosSelectOperationCompleted As System.Threading.SendOrPostCallback
        Private GetNivelUsuariosAsignadoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSystem_userlevelsOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUserLevelsOperationCompleted As System.Threading.SendOrPostCallback
        Private CreateUpdateNivelUsuariosOperationCompleted As System.Threading.SendOrPostCallback
        Private DeleteNivelUsuariosOperationCompleted As System.Threading.SendOrPostCallback
        Private HasAccessFRONTOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUserSecurityFrontOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUserLevelBoolFRONTOperationCompleted As System.Threading.SendOrPostCallback
        Private SaveUserSecurityFRONTOperationCompleted As System.Threading.SendOrPostCallback
        Private HasAccessOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUserSecurityBackOfficeOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' This name and GetUserLevelBoolFRONTOperationCompleted differ in casing as written, but
        ''' VB ignores case. Only the letters BackOffice and FRONT keep the two names apart.
        ''' </summary>
        Private GetUserlevelboolBackOfficeOperationCompleted As System.Threading.SendOrPostCallback
        Private SaveUserSecurityBACKOFFICEOperationCompleted As System.Threading.SendOrPostCallback
        Private HasAccessAppMovilOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUserSecurityAppMovilOperationCompleted As System.Threading.SendOrPostCallback
        Private GetUserLevelBoolAppMovilOperationCompleted As System.Threading.SendOrPostCallback
        Private SaveUserSecurityAppMovilOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDatosSucursalOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSucursalesDestinoOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSucursalesAlmacenOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCodSucursalEmpresaOperationCompleted As System.Threading.SendOrPostCallback
        Private GetDatosEmpresaSucursalOperationCompleted As System.Threading.SendOrPostCallback
        Private GetCodSucursalOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSucursalByCodOperationCompleted As System.Threading.SendOrPostCallback
        Private GetSucursalOrigenNumberOperationCompleted As System.Threading.SendOrPostCallback
        ''' <summary>
        ''' Last field in the list. Its event, GetSucursalesAllCompleted, is also the last event, so
        ''' the two lists end together.
        ''' </summary>
        Private GetSucursalesAllOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Every event here is Public, so any code holding a BACKOFFICEWS reference can attach
        ''' handlers to it with AddHandler. Only code inside this class can fire an event with
        ''' RaiseEvent; a derived class cannot raise it directly.
        ''' </summary>
        Public Event DeleteCtaMerchantCompleted As DeleteCtaMerchantCompletedEventHandler
        ''' <summary>
        ''' RaiseEvent on an event that has no handlers attached does nothing and throws nothing. VB
        ''' checks the hidden backing delegate for Nothing before calling it.
        ''' </summary>
        Public Event GetCuentaMerchantSelectAllCompleted As GetCuentaMerchantSelectAllCompletedEventHandler
        ''' <summary>
        ''' Handlers attached to one event run one after another, in the order they were added, on
        ''' whichever thread executes the RaiseEvent.
        ''' </summary>
        Public Event CreateUpdateCuentaMerchantCompleted As CreateUpdateCuentaMerchantCompletedEventHandler
        ''' <summary>
        ''' If a handler throws, the handlers after it are not called, and the exception leaves the
        ''' RaiseEvent statement into the code that raised the event.
        ''' </summary>
        Public Event GetBancosMerchantSelectAllCompleted As GetBancosMerchantSelectAllCompletedEventHandler
        ''' <summary>
        ''' Adding the same handler twice makes it run twice per raise. RemoveHandler takes away one
        ''' copy at a time, and removing a handler that was never added is ignored without error.
        ''' </summary>
        Public Event GetVentasGlobalesCompleted As GetVentasGlobalesCompletedEventHandler
        ''' <summary>
        ''' The event holds a strong reference to each handler's target object. A form that
        ''' subscribes therefore stays reachable for as long as this proxy does, unless it calls
        ''' RemoveHandler.
        ''' </summary>
        Public Event GetVentasGlobalesFormaPagoCompleted As GetVentasGlobalesFormaPagoCompletedEventHandler
        ''' <summary>
        ''' RemoveHandler with a lambda works only when given the same delegate instance that was
        ''' added. Writing the lambda again creates a new delegate that matches nothing, so code
        ''' that adds lambdas must keep them in a variable in order to remove them.
        ''' </summary>
        Public Event GetVentasGlobalesBSCompleted As GetVentasGlobalesBSCompletedEventHandler
        ''' <summary>
        ''' A variable declared WithEvents of this type can use Handles clauses on these events.
        ''' Assigning a new proxy to that variable unhooks the Handles methods from the old object
        ''' and hooks them to the new one, and setting it to Nothing unhooks them.
        ''' </summary>
        Public Event GetVentasGlobalesUSDCompleted As GetVentasGlobalesUSDCompletedEventHandler
        ''' <summary>
        ''' VB's relaxed delegate conversion lets a Handles method or an AddressOf target omit its
        ''' parameters entirely. A handler can therefore be written without naming the event's
        ''' argument types.
        ''' </summary>
        Public Event GetArticulosVendidosGlobalesCompleted As GetArticulosVendidosGlobalesCompletedEventHandler
        ''' <summary>
        ''' VB rejects events whose delegate type returns a value. Whatever the handler type
        ''' declares, handlers cannot pass a result back through RaiseEvent.
        ''' </summary>
        Public Event GetArticulosVendidosCategoriaCompleted As GetArticulosVendidosCategoriaCompletedEventHandler
        ''' <summary>
        ''' Events cannot be Overridable in VB. A derived class can attach handlers to these events,
        ''' but it cannot replace how they are added, removed or raised.
        ''' </summary>
        Public Event GetCantidadesVendidasCategoriaCompleted As GetCantidadesVendidasCategoriaCompletedEventHandler
        ''' <summary>
        ''' Handler lists belong to each instance. A handler added on one BACKOFFICEWS object is not
        ''' called when the same-named event fires on another object.
        ''' </summary>
        Public Event GetArticuloMasVendidoCompleted As GetArticuloMasVendidoCompletedEventHandler
        ''' <summary>
        ''' The Completed suffix follows the naming of the event-based asynchronous pattern, where
        ''' an operation's completion event is named after the operation. Nothing in the declaration
        ''' itself enforces that pairing.
        ''' </summary>
        Public Event GetInfoAppPOSCompleted As GetInfoAppPOSCompletedEventHandler
        ''' <summary>
        ''' Each event's delegate type is the event name with EventHandler appended. Renaming the
        ''' event does not rename that type, so the two names drift apart unless both are changed
        ''' together.
        ''' </summary>
        Public Event GetFechaServidorCompleted As GetFechaServidorCompletedEventHandler
        ''' <summary>
        ''' Renaming an event breaks every Handles clause and AddHandler that names it, and the
        ''' compiler reports those. Code that looks the event up by string fails only at run time,
        ''' because Type.GetEvent returns Nothing for a name it does not find.
        ''' </summary>
        Public Event InsertOrUpdateTransaccionPOSCompleted As InsertOrUpdateTransaccionPOSCompletedEventHandler
        ''' <summary>
        ''' All handlers of one raise receive the same argument objects. If one handler changes a
        ''' mutable argument, the handlers after it in the list see that change.
        ''' </summary>
        Public Event GetEtiquetaZPLByCodigoCompleted As GetEtiquetaZPLByCodigoCompletedEventHandler
        ''' <summary>
        ''' Delegates are immutable, so a RaiseEvent already in progress calls the handler list as
        ''' it stood when the raise began. A handler removed or added during a raise only takes
        ''' effect from the next raise.
        ''' </summary>
        Public Event GetEtiquetasAllCompleted As GetEtiquetasAllCompletedEventHandler
        ''' <summary>
        ''' A single method can list several of these events in one Handles clause, provided its
        ''' signature fits each event's delegate, or it omits the parameters under relaxed
        ''' conversion.
        ''' </summary>
        Public Event GetHabladoresAllCompleted As GetHabladoresAllCompletedEventHandler
        ''' <summary>
        ''' Through its base chain the class also inherits Component, with its Disposed event and
        ''' Dispose method. Disposing the proxy does not clear the handler lists of the events
        ''' declared here.
        ''' </summary>
        Public Event GetArticuloConsultaEtiquetasCompleted As GetArticuloConsultaEtiquetasCompletedEventHandler
        ''' <summary>
        ''' A handler whose target refers back to the proxy forms a reference cycle. The garbage
        ''' collector reclaims both objects together once nothing else reaches either of them.
        ''' </summary>
        Public Event GetArticuloTodosBusquedaEtiquetaCompleted As GetArticuloTodosBusquedaEtiquetaCompletedEventHandler
        ''' <summary>
        ''' Other assemblies bind to each event's add_ and remove_ accessor methods. Removing or
        ''' renaming an event makes previously compiled callers fail with MissingMethodException
        ''' when their code is JIT-compiled.
        ''' </summary>
        Public Event GetNumeroGuiaEtiquetaAllCompleted As GetNumeroGuiaEtiquetaAllCompletedEventHandler
        ''' <summary>
        ''' Handlers attached from other classes do not carry this class's DebuggerStepThrough
        ''' attribute. Breakpoints and stepping inside those handlers behave normally.
        ''' </summary>
        Public Event GetArticulosEtiquestasGuia_ByIdCompleted As GetArticulosEtiquestasGuia_ByIdCompletedEventHandler
        ''' <summary>
        ''' When RaiseEvent runs inside a callback posted to a UI SynchronizationContext, handlers
        ''' run on the UI thread and can update controls directly. On a pool thread they would have
        ''' to go through Control.Invoke.
        ''' </summary>
        Public Event GetGuiaEtiqueta_byNumCompleted As GetGuiaEtiqueta_byNumCompletedEventHandler
        Public Event DeleteorUpdate_EtiquetasListaGuiaCompleted As DeleteorUpdate_EtiquetasListaGuiaCompletedEventHandler
        Public Event GetFacturasenEsperaAllCompleted As GetFacturasenEsperaAllCompletedEventHandler
        Public Event GetFacturaLineEnEsperaEliminarCompleted As GetFacturaLineEnEsperaEliminarCompletedEventHandler
        Public Event DeleteFacturasEnEsperaCompleted As DeleteFacturasEnEsperaCompletedEventHandler
        Public Event SincronizarImagenInventarioSAPCompleted As SincronizarImagenInventarioSAPCompletedEventHandler
        Public Event ImagenInventarioCompleted As ImagenInventarioCompletedEventHandler
        Public Event GetTablasFacturasByCodigoCompleted As GetTablasFacturasByCodigoCompletedEventHandler
        Public Event CreateUpdatePedidosMasivosTransCompleted As CreateUpdatePedidosMasivosTransCompletedEventHandler
        Public Event GetVerificaFacturaEnEsperaCompleted As GetVerificaFacturaEnEsperaCompletedEventHandler
        Public Event GetListadoFacturasTotalDescuentoCompleted As GetListadoFacturasTotalDescuentoCompletedEventHandler
        Public Event ConsultarVentasDetalleCompleted As ConsultarVentasDetalleCompletedEventHandler
        Public Event ConsultarVentasConDescuentoCompleted As ConsultarVentasConDescuentoCompletedEventHandler
        Public Event GetFacturaLineReporteDesctoCompleted As GetFacturaLineReporteDesctoCompletedEventHandler
        Public Event GetListadoReporteTopVentasCompleted As GetListadoReporteTopVentasCompletedEventHandler
        Public Event GetEnvioArticuloReposicionCompleted As GetEnvioArticuloReposicionCompletedEventHandler
        Public Event GetReposicionTablaCompleted As GetReposicionTablaCompletedEventHandler
        Public Event GetListadoReporteVentasPorClienteCompleted As GetListadoReporteVentasPorClienteCompletedEventHandler
        Public Event GetListadoReporteVentasPorClienteLineCompleted As GetListadoReporteVentasPorClienteLineCompletedEventHandler
        Public Event GetListadoReporteFacturasPorClienteTodasCompleted As GetListadoReporteFacturasPorClienteTodasCompletedEventHandler
        Public Event GetOperacionesPorHoraCompleted As GetOperacionesPorHoraCompletedEventHandler
        Public Event GetReporteCostoGananciaCompleted As GetReporteCostoGananciaCompletedEventHandler
        Public Event GetReporteCostoGananciaByFechaCompleted As GetReporteCostoGananciaByFechaCompletedEventHandler
        Public Event GetReporteComisionPorVendedorCompleted As GetReporteComisionPorVendedorCompletedEventHandler
        Public Event GetReporteComisionPorGrupoArticuloCompleted As GetReporteComisionPorGrupoArticuloCompletedEventHandler
        Public Event GetReporteVentasPorVendedoresCompleted As GetReporteVentasPorVendedoresCompletedEventHandler
        Public Event GetReporteComisionPorCobroCabeceraCompleted As GetReporteComisionPorCobroCabeceraCompletedEventHandler
        Public Event GetReporteComisionPorCobroDetalleCompleted As GetReporteComisionPorCobroDetalleCompletedEventHandler
        Public Event GetListadoFacturasSinDespacharCompleted As GetListadoFacturasSinDespacharCompletedEventHandler
        Public Event GetListadoFacturasSinDespacharDetallesCompleted As GetListadoFacturasSinDespacharDetallesCompletedEventHandler
        Public Event GetReporteListadoFacturasSinDespacharCompleted As GetReporteListadoFacturasSinDespacharCompletedEventHandler
        Public Event GetListadoFacturasDespachadasCompleted As GetListadoFacturasDespachadasCompletedEventHandler
        Public Event GetListadoFacturasDespachadasDetallesCompleted As GetListadoFacturasDespachadasDetallesCompletedEventHandler
        Public Event GetReporteListadoFacturasDespachadasCompleted As GetReporteListadoFacturasDespachadasCompletedEventHandler
        Public Event GetReporteComisionPorRepartidorCompleted As GetReporteComisionPorRepartidorCompletedEventHandler
        Public Event GetListadoVentasPorProductoCompleted As GetListadoVentasPorProductoCompletedEventHandler
        Public Event GetListadoVentasPorProductoResumidoCompleted As GetListadoVentasPorProductoResumidoCompletedEventHandler
        Public Event GetReporteComisionPorMarcaCompleted As GetReporteComisionPorMarcaCompletedEventHandler
        Public Event GetListadoFacturasCreditoCabeceraCompleted As GetListadoFacturasCreditoCabeceraCompletedEventHandler
        Public Event GetDetallesVentasCreditoCompleted As GetDetallesVentasCreditoCompletedEventHandler
        Public Event GetListadoAbonosFacturasCreditoCabeceraCompleted As GetListadoAbonosFacturasCreditoCabeceraCompletedEventHandler
        Public Event GetDetallesAbonosVentasCreditoCompleted As GetDetallesAbonosVentasCreditoCompletedEventHandler
        Public Event GetListadoAbonosFacturasCreditoReporteCompleted As GetListadoAbonosFacturasCreditoReporteCompletedEventHandler
        Public Event GetListadoFacturasCreditoPorCobrarCompleted As GetListadoFacturasCreditoPorCobrarCompletedEventHandler
        Public Event GetListadoFacturasCreditoPlazoVencidoCompleted As GetListadoFacturasCreditoPlazoVencidoCompletedEventHandler
        Public Event GetFacturasPorCasheaCompleted As GetFacturasPorCasheaCompletedEventHandler
        Public Event GetFacturasPorCasheaTodasCompleted As GetFacturasPorCasheaTodasCompletedEventHandler
        Public Event ConsultarNotasCreditoGeneralesCompleted As ConsultarNotasCreditoGeneralesCompletedEventHandler
        Public Event GetNotaCreditoLineSeleccionNew1Completed As GetNotaCreditoLineSeleccionNew1CompletedEventHandler
        Public Event GetListadoOrdenEntregaGeneralCompleted As GetListadoOrdenEntregaGeneralCompletedEventHandler
        Public Event GetOrdenEntregaLineSeleccionCompleted As GetOrdenEntregaLineSeleccionCompletedEventHandler
        Public Event ConsultarPagosFormaPagoCompleted As ConsultarPagosFormaPagoCompletedEventHandler
        Public Event GetListadoVentasXFormaPagoTodasCajasBancosCompleted As GetListadoVentasXFormaPagoTodasCajasBancosCompletedEventHandler
        Public Event GetListadoVentasXFormaPagoXCajaBancoCompleted As GetListadoVentasXFormaPagoXCajaBancoCompletedEventHandler
        Public Event ConsultarAbonosFactCreditoTodasCompleted As ConsultarAbonosFactCreditoTodasCompletedEventHandler
        Public Event GetListadoCobrosPorDocumentoCompleted As GetListadoCobrosPorDocumentoCompletedEventHandler
        Public Event GetRespuestasAllCompleted As GetRespuestasAllCompletedEventHandler
        Public Event GetReporteRespuestasMerchantCompleted As GetReporteRespuestasMerchantCompletedEventHandler
        Public Event ConsultarPagosOtrasMonedasCompleted As ConsultarPagosOtrasMonedasCompletedEventHandler
        Public Event ConsultarPagosOtrasMonedasTodosCompleted As ConsultarPagosOtrasMonedasTodosCompletedEventHandler
        Public Event GetConsultarSerialesCodigoFechaMontoCompleted As GetConsultarSerialesCodigoFechaMontoCompletedEventHandler
        Public Event GetConsultarSerialesCodigoFechaTipoMonedaCompleted As GetConsultarSerialesCodigoFechaTipoMonedaCompletedEventHandler
        Public Event GetConsultarSerialesCodigoFechaTipoMonedaDenominacionCompleted As GetConsultarSerialesCodigoFechaTipoMonedaDenominacionCompletedEventHandler
        Public Event GetConsultarSerialesCompleted As GetConsultarSerialesCompletedEventHandler
        Public Event Get_ReportePagosIGTFCompleted As Get_ReportePagosIGTFCompletedEventHandler
        Public Event Get_ReportePagosIGTFAgrupadoFormapagoCompleted As Get_ReportePagosIGTFAgrupadoFormapagoCompletedEventHandler
        Public Event GetFpagoAllCompleted As GetFpagoAllCompletedEventHandler
        Public Event GetListadoReporteSobranteCompleted As GetListadoReporteSobranteCompletedEventHandler
        Public Event GetListadoReporteSobranteTodasCompleted As GetListadoReporteSobranteTodasCompletedEventHandler
        Public Event GetReporteVueltosCompleted As GetReporteVueltosCompletedEventHandler
        Public Event GetReporteVueltosEfectivoDecimalCompleted As GetReporteVueltosEfectivoDecimalCompletedEventHandler
        Public Event GetLibrodeVentasDetalladoCompleted As GetLibrodeVentasDetalladoCompletedEventHandler
        Public Event GetLibrodeVentasCompleted As GetLibrodeVentasCompletedEventHandler
        Public Event GetLibrodeVentasGeneralByParametrosCompleted As GetLibrodeVentasGeneralByParametrosCompletedEventHandler
        Public Event GetParametrizacionCajaLibrodeVentasCompleted As GetParametrizacionCajaLibrodeVentasCompletedEventHandler
        Public Event CreateOrUpdateParametrizacionCajaLibrodeVentasCompleted As CreateOrUpdateParametrizacionCajaLibrodeVentasCompletedEventHandler
        Public Event GetLibrodeInventarioCompleted As GetLibrodeInventarioCompletedEventHandler
        Public Event GetLibrodeInventarioByParametrosCompleted As GetLibrodeInventarioByParametrosCompletedEventHandler
        Public Event GetReporteReintegroRetencionIVACompleted As GetReporteReintegroRetencionIVACompletedEventHandler
        Public Event GetArticulosSinMovimientoEstructuraCompleted As GetArticulosSinMovimientoEstructuraCompletedEventHandler
        Public Event GetArticulosSinMovimientoCompleted As GetArticulosSinMovimientoCompletedEventHandler
        Public Event GetAuditoriaStockNewCompleted As GetAuditoriaStockNewCompletedEventHandler
        Public Event GetAuditoriaPorDocumentosStockCompleted As GetAuditoriaPorDocumentosStockCompletedEventHandler
        Public Event GetTipoDocumentoAuditoriaStockAllCompleted As GetTipoDocumentoAuditoriaStockAllCompletedEventHandler
        Public Event GetListadoPreciosCompleted As GetListadoPreciosCompletedEventHandler
        Public Event GetListadoExistenciaCompleted As GetListadoExistenciaCompletedEventHandler
        Public Event GetAuditoriaActualizaExistenciaAllCompleted As GetAuditoriaActualizaExistenciaAllCompletedEventHandler
        ''' <summary>
        ''' This event and the next are distinct members that differ only by the trailing 1.
        ''' Handlers attached to one are never invoked when the other is raised.
        ''' </summary>
        Public Event GetAuditoriaActualizaExistenciaUsuarioAll1Completed As GetAuditoriaActualizaExistenciaUsuarioAll1CompletedEventHandler
        Public Event GetAuditoriaActualizaExistenciaUsuarioAllCompleted As GetAuditoriaActualizaExistenciaUsuarioAllCompletedEventHandler
        Public Event GetListadoFacturasArticulosTodas_NewCompleted As GetListadoFacturasArticulosTodas_NewCompletedEventHandler
        Public Event GetListadoMovimientoPorProductoCompleted As GetListadoMovimientoPorProductoCompletedEventHandler
        Public Event GetListadoMovimientoPorProductoResumidoCompleted As GetListadoMovimientoPorProductoResumidoCompletedEventHandler
        Public Event GetListadoInsuficienciasCompleted As GetListadoInsuficienciasCompletedEventHandler
        Public Event GetListadoInsuficiencias_articuloCompleted As GetListadoInsuficiencias_articuloCompletedEventHandler
        Public Event GetListadoMovimientosCajaTodasCompleted As GetListadoMovimientosCajaTodasCompletedEventHandler
        Public Event GetListadoMovimientosCajaCompleted As GetListadoMovimientosCajaCompletedEventHandler
        Public Event GetInventarioFinancieroActualCompleted As GetInventarioFinancieroActualCompletedEventHandler
        Public Event GetReporteMercanciaConStockNegativoCompleted As GetReporteMercanciaConStockNegativoCompletedEventHandler
        Public Event GetReporteTrasladosMercanciaCompleted As GetReporteTrasladosMercanciaCompletedEventHandler
        Public Event GetReporteRecepcionMercanciaCompleted As GetReporteRecepcionMercanciaCompletedEventHandler
        Public Event GetReporteMovimientoProductosTipoDocCompleted As GetReporteMovimientoProductosTipoDocCompletedEventHandler
        Public Event GetReporteMovimientoProductosTipoDocPorArticuloCompleted As GetReporteMovimientoProductosTipoDocPorArticuloCompletedEventHandler
        Public Event ReporteAuditoriaCambiosPreciosCompleted As ReporteAuditoriaCambiosPreciosCompletedEventHandler
        Public Event GetReporteDisponibilidadSerialArticuloCompleted As GetReporteDisponibilidadSerialArticuloCompletedEventHandler
        Public Event GetReporteAuditoriaSerialArticuloCompleted As GetReporteAuditoriaSerialArticuloCompletedEventHandler
        Public Event GetListadoMotivosMermaCompleted As GetListadoMotivosMermaCompletedEventHandler
        Public Event Get_ReporteDeArticulosNoExhibidosCompleted As Get_ReporteDeArticulosNoExhibidosCompletedEventHandler
        Public Event GetListadoRecuentoDeInventarioCompleted As GetListadoRecuentoDeInventarioCompletedEventHandler
        Public Event GetOperadoresRecuentoInventario_SelectAllCompleted As GetOperadoresRecuentoInventario_SelectAllCompletedEventHandler
        Public Event GetReporteArticulosVentaControladaCompleted As GetReporteArticulosVentaControladaCompletedEventHandler
        Public Event GetReporteMaestradeArticulosCompleted As GetReporteMaestradeArticulosCompletedEventHandler
        Public Event GetReporteComprasProveedoresCompleted As GetReporteComprasProveedoresCompletedEventHandler
        Public Event Get_ReporteDeVentasVsComprasCompleted As Get_ReporteDeVentasVsComprasCompletedEventHandler
        Public Event GetListadoVentasPorArticuloCompleted As GetListadoVentasPorArticuloCompletedEventHandler
        Public Event GetListadoComprasPorArticuloCompleted As GetListadoComprasPorArticuloCompletedEventHandler
        Public Event GetReporteAuditoriaCambiosPreciosCompleted As GetReporteAuditoriaCambiosPreciosCompletedEventHandler
        Public Event GetListadoCierresTodasCompleted As GetListadoCierresTodasCompletedEventHandler
        Public Event GetListadoCierresAgrupadoCajasCompleted As GetListadoCierresAgrupadoCajasCompletedEventHandler
        Public Event GetListadoCierresCompleted As GetListadoCierresCompletedEventHandler
        Public Event GetListadoCierresFechaCompleted As GetListadoCierresFechaCompletedEventHandler
        Public Event GetReporteCierreCajaDesgloseCompleted As GetReporteCierreCajaDesgloseCompletedEventHandler
        Public Event GetListadoReporteIODCompleted As GetListadoReporteIODCompletedEventHandler
        Public Event GetListadoSubReporteIODCompleted As GetListadoSubReporteIODCompletedEventHandler
        Public Event GetListadoSubReporte1IODCompleted As GetListadoSubReporte1IODCompletedEventHandler
        Public Event GetReporteCuadreCajaCompleted As GetReporteCuadreCajaCompletedEventHandler
        Public Event GetListadoCierreDeTurnoFormaPagoCompleted As GetListadoCierreDeTurnoFormaPagoCompletedEventHandler
        Public Event GetListadoCierreDeTurnoFormaPagoAgrupadoCompleted As GetListadoCierreDeTurnoFormaPagoAgrupadoCompletedEventHandler
        Public Event GetListadoReporteEgresosCompleted As GetListadoReporteEgresosCompletedEventHandler
        Public Event GetListadoReporteEgresosLineCompleted As GetListadoReporteEgresosLineCompletedEventHandler
        Public Event GetMotivosEgresosRealizadosCompleted As GetMotivosEgresosRealizadosCompletedEventHandler
        Public Event GetTenedoresdeValorEgresosRealizadosCompleted As GetTenedoresdeValorEgresosRealizadosCompletedEventHandler
        Public Event GetUsuariosEgresosRealizadosCompleted As GetUsuariosEgresosRealizadosCompletedEventHandler
        Public Event GetListadoReporteIngresosCompleted As GetListadoReporteIngresosCompletedEventHandler
        Public Event GetListadoReporteIngresosLineCompleted As GetListadoReporteIngresosLineCompletedEventHandler
        Public Event GetMotivosIngresosRealizadosCompleted As GetMotivosIngresosRealizadosCompletedEventHandler
        Public Event GetTenedoresdeValorIngresosRealizadosCompleted As GetTenedoresdeValorIngresosRealizadosCompletedEventHandler
        Public Event GetUsuariosIngresosRealizadosCompleted As GetUsuariosIngresosRealizadosCompletedEventHandler
        Public Event GetListadoAnticiposPorCajaCompleted As GetListadoAnticiposPorCajaCompletedEventHandler
        Public Event GetComprobantesIVA_RelacionadosByNroDocumentosCompleted As GetComprobantesIVA_RelacionadosByNroDocumentosCompletedEventHandler
        Public Event GetComprobantesRetencionISLR_AllCompleted As GetComprobantesRetencionISLR_AllCompletedEventHandler
        Public Event GetDocumentosPendienteRetencionISLR_AllCompleted As GetDocumentosPendienteRetencionISLR_AllCompletedEventHandler
        Public Event GetComprobanteRetencionISLRCompleted As GetComprobanteRetencionISLRCompletedEventHandler
        Public Event GetDesgloseComprobanteRetencionISLRByDocNumCompleted As GetDesgloseComprobanteRetencionISLRByDocNumCompletedEventHandler
        Public Event CreateComprobantesRetencionISLR_TransCompleted As CreateComprobantesRetencionISLR_TransCompletedEventHandler
        Public Event UpdateComprobantesRetencionISLR_AnuladoByIdCompleted As UpdateComprobantesRetencionISLR_AnuladoByIdCompletedEventHandler
        Public Event GetComprobantesISLR_RelacionadosByNroDocumentosCompleted As GetComprobantesISLR_RelacionadosByNroDocumentosCompletedEventHandler
        Public Event GetPagosProveedores_AllCompleted As GetPagosProveedores_AllCompletedEventHandler
        Public Event GetDocumentosPorPagarByProveedorCompleted As GetDocumentosPorPagarByProveedorCompletedEventHandler
        Public Event GetPagoProveedorByIdCompleted As GetPagoProveedorByIdCompletedEventHandler
        Public Event CreateComprobantePagoProveedor_TransCompleted As CreateComprobantePagoProveedor_TransCompletedEventHandler
        Public Event UpdateComprobantePagoProveedor_AnuladoByIdCompleted As UpdateComprobantePagoProveedor_AnuladoByIdCompletedEventHandler
        Public Event GetPagosRelacionadosByNroDocumentosCompleted As GetPagosRelacionadosByNroDocumentosCompletedEventHandler
        Public Event InsertarAuditoriaStockKLKPOSCompleted As InsertarAuditoriaStockKLKPOSCompletedEventHandler
        Public Event GetOrdenByIdCompleted As GetOrdenByIdCompletedEventHandler
        Public Event GetBuscarOrdenSelectAllCompleted As GetBuscarOrdenSelectAllCompletedEventHandler
        Public Event CreateOrdenDeCompraCompleted As CreateOrdenDeCompraCompletedEventHandler
        Public Event GetNextOrdenNumberCompleted As GetNextOrdenNumberCompletedEventHandler
        Public Event UpdateOrdenDeCompraAnuladoByIdCompleted As UpdateOrdenDeCompraAnuladoByIdCompletedEventHandler
        Public Event GetVerificaEntradaEnlazadaOrdenDeCompraByIdCompleted As GetVerificaEntradaEnlazadaOrdenDeCompraByIdCompletedEventHandler
        Public Event UpdateDocStatusOrdenDeCompraCompleted As UpdateDocStatusOrdenDeCompraCompletedEventHandler
        Public Event GetEntradaByIdCompleted As GetEntradaByIdCompletedEventHandler
        Public Event GetEntradaFromOrdenByIdCompleted As GetEntradaFromOrdenByIdCompletedEventHandler
        Public Event CreateEntradaMercanciaCompleted As CreateEntradaMercanciaCompletedEventHandler
        Public Event GetNextEntradaNumberCompleted As GetNextEntradaNumberCompletedEventHandler
        Public Event UpdateNORVALOREntradaHDRAnuladoByIdCompleted As UpdateNORVALOREntradaHDRAnuladoByIdCompletedEventHandler
        Public Event GetBuscarEntradaSelectAllCompleted As GetBuscarEntradaSelectAllCompletedEventHandler
        Public Event GetBuscarOrdenSelectAll_To_EntradaCompleted As GetBuscarOrdenSelectAll_To_EntradaCompletedEventHandler
        Public Event GetDisponibilidadSerialesArticulosByEntradaAnularCompleted As GetDisponibilidadSerialesArticulosByEntradaAnularCompletedEventHandler
        Public Event GetDisponibilidadLotesArticulosByEntradaAnularCompleted As GetDisponibilidadLotesArticulosByEntradaAnularCompletedEventHandler
        Public Event GetDisponibilidadUbicacionesArticulosByEntradaAnularCompleted As GetDisponibilidadUbicacionesArticulosByEntradaAnularCompletedEventHandler
        Public Event GetDisponibilidadExistenciaArticulosByEntradaAnularCompleted As GetDisponibilidadExistenciaArticulosByEntradaAnularCompletedEventHandler
        Public Event DeleteEntradaPreliminarByIdCompleted As DeleteEntradaPreliminarByIdCompletedEventHandler
        Public Event GetVerificacionSerial_Articulo_EntradaPreliminarCompleted As GetVerificacionSerial_Articulo_EntradaPreliminarCompletedEventHandler
        Public Event GetVerificacionIMEI_Articulo_EntradaPreliminarCompleted As GetVerificacionIMEI_Articulo_EntradaPreliminarCompletedEventHandler
        Public Event GetVerificarReferenciaEntradaDeMercanciaCompleted As GetVerificarReferenciaEntradaDeMercanciaCompletedEventHandler
        Public Event GetNextAjusteInventarioNumberCompleted As GetNextAjusteInventarioNumberCompletedEventHandler
        Public Event GetAjusteInventarioAllCompleted As GetAjusteInventarioAllCompletedEventHandler
        Public Event GetAjusteInventarioByIdCompleted As GetAjusteInventarioByIdCompletedEventHandler
        Public Event CreateUpdateAjusteInventarioCompleted As CreateUpdateAjusteInventarioCompletedEventHandler
        Public Event DeleteAjusteInventarioPreliminarByIdCompleted As DeleteAjusteInventarioPreliminarByIdCompletedEventHandler
        Public Event GetVerificacionSerial_Articulo_AjusteInventarioPreliminarCompleted As GetVerificacionSerial_Articulo_AjusteInventarioPreliminarCompletedEventHandler
        Public Event GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarCompleted As GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarCompletedEventHandler
        Public Event GetNextCodAjusteInventarioCompleted As GetNextCodAjusteInventarioCompletedEventHandler
        Public Event GetAjusteInventarioLineSelectCompleted As GetAjusteInventarioLineSelectCompletedEventHandler
        Public Event GetAjusteInventarioLineSelectRowNewERPCompleted As GetAjusteInventarioLineSelectRowNewERPCompletedEventHandler
        Public Event CreateUpdateAjusteInventarioSalidaCompleted As CreateUpdateAjusteInventarioSalidaCompletedEventHandler
        Public Event GetAjusteInventarioAllNewCompleted As GetAjusteInventarioAllNewCompletedEventHandler
        Public Event GetNextTrasladoCorrelativoCompleted As GetNextTrasladoCorrelativoCompletedEventHandler
        Public Event GetTrasladoMercanciaByIdCompleted As GetTrasladoMercanciaByIdCompletedEventHandler
        Public Event GetTrasladoMercanciaSelectAllCompleted As GetTrasladoMercanciaSelectAllCompletedEventHandler
        Public Event CreateUpdateTrasladoMercanciaCompleted As CreateUpdateTrasladoMercanciaCompletedEventHandler
        Public Event DeleteTrasladoPreliminarByIdCompleted As DeleteTrasladoPreliminarByIdCompletedEventHandler
        Public Event GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarCompleted As GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarCompletedEventHandler
        Public Event GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarCompleted As GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminarCompletedEventHandler
        Public Event GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularCompleted As GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnularCompletedEventHandler
        Public Event GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularCompleted As GetDisponibilidadLotesArticulosByTrasladoMercanciaAnularCompletedEventHandler
        Public Event GetDisponibilidadExistenciaArticulosByTrasladoAnularCompleted As GetDisponibilidadExistenciaArticulosByTrasladoAnularCompletedEventHandler
        Public Event GetTrasladosMercanciaPorRecepcionarAllCompleted As GetTrasladosMercanciaPorRecepcionarAllCompletedEventHandler
        Public Event GetTrasladoMercanciaPorRecepcionarByIdCompleted As GetTrasladoMercanciaPorRecepcionarByIdCompletedEventHandler
        Public Event UpdateTrasladoMercancia_RecibidoCompleted As UpdateTrasladoMercancia_RecibidoCompletedEventHandler
        Public Event GetBuscarTrasladoRecibidoSelectAllCompleted As GetBuscarTrasladoRecibidoSelectAllCompletedEventHandler
        Public Event GetFacturaProveedorByIdCompleted As GetFacturaProveedorByIdCompletedEventHandler
        Public Event CreateFacturaProveedorCompleted As CreateFacturaProveedorCompletedEventHandler
        Public Event GetNextFacturaProveedorNumberCompleted As GetNextFacturaProveedorNumberCompletedEventHandler
        Public Event UpdateNORVALORFacturaProveedorHDRAnuladoByIdCompleted As UpdateNORVALORFacturaProveedorHDRAnuladoByIdCompletedEventHandler
        Public Event GetBuscarFacturaProveedorSelectAllCompleted As GetBuscarFacturaProveedorSelectAllCompletedEventHandler
        Public Event GetDisponibilidadSerialesArticulosByFacturaProveedorAnularCompleted As GetDisponibilidadSerialesArticulosByFacturaProveedorAnularCompletedEventHandler
        Public Event GetDisponibilidadLotesArticulosByFacturaProveedorAnularCompleted As GetDisponibilidadLotesArticulosByFacturaProveedorAnularCompletedEventHandler
        Public Event GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularCompleted As GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularCompletedEventHandler
        Public Event GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularCompleted As GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularCompletedEventHandler
        Public Event DeleteFacturaProveedorPreliminarByIdCompleted As DeleteFacturaProveedorPreliminarByIdCompletedEventHandler
        Public Event GetVerificacionSerial_Articulo_FacturaProveedorPreliminarCompleted As GetVerificacionSerial_Articulo_FacturaProveedorPreliminarCompletedEventHandler
        Public Event GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarCompleted As GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarCompletedEventHandler
        Public Event GetVerificarReferenciaFacturaProveedorCompleted As GetVerificarReferenciaFacturaProveedorCompletedEventHandler
        Public Event GetNotaCreditoProveedorByIdCompleted As GetNotaCreditoProveedorByIdCompletedEventHandler
        Public Event GetNotaCreditoProveedorFromFacturaProveedorByIdCompleted As GetNotaCreditoProveedorFromFacturaProveedorByIdCompletedEventHandler
        Public Event CreateNotaCreditoProveedorCompleted As CreateNotaCreditoProveedorCompletedEventHandler
        Public Event GetNextNotaCreditoProveedorNumberCompleted As GetNextNotaCreditoProveedorNumberCompletedEventHandler
        Public Event UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdCompleted As UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdCompletedEventHandler
        Public Event GetBuscarNotaCreditoProveedorSelectAllCompleted As GetBuscarNotaCreditoProveedorSelectAllCompletedEventHandler
        Public Event GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorCompleted As GetBuscarFactProveedorSelectAll_To_NotaCreditoProveedorCompletedEventHandler
        Public Event DeleteNotaCreditoProveedorPreliminarByIdCompleted As DeleteNotaCreditoProveedorPreliminarByIdCompletedEventHandler
        Public Event GetListaSeriales_FacturaProveedorByNumDocCompleted As GetListaSeriales_FacturaProveedorByNumDocCompletedEventHandler
        Public Event GetLotesFacturaProveedorByNumDocCompleted As GetLotesFacturaProveedorByNumDocCompletedEventHandler
        Public Event GetUbicacionesFacturaProveedorByNumDocCompleted As GetUbicacionesFacturaProveedorByNumDocCompletedEventHandler
        Public Event GetArticuloFacturaProveedorAllBusquedaTo_NCPCompleted As GetArticuloFacturaProveedorAllBusquedaTo_NCPCompletedEventHandler
        Public Event GetArticuloFacturaProveedorTo_NCPCompleted As GetArticuloFacturaProveedorTo_NCPCompletedEventHandler
        Public Event GetVerificarReferenciaNotaCreditoProveedorCompleted As GetVerificarReferenciaNotaCreditoProveedorCompletedEventHandler
        Public Event UpdateRecibidoEntregaSapCompleted As UpdateRecibidoEntregaSapCompletedEventHandler
        Public Event UpdateRechazadoEntregaSapCompleted As UpdateRechazadoEntregaSapCompletedEventHandler
        Public Event Get_EntregasSAPLineCompleted As Get_EntregasSAPLineCompletedEventHandler
        Public Event Get_EntregasSapSerialCompleted As Get_EntregasSapSerialCompletedEventHandler
        Public Event UpdateCantidadesContadasEntregaCompleted As UpdateCantidadesContadasEntregaCompletedEventHandler
        Public Event GetEntregaSapSelectAllCompleted As GetEntregaSapSelectAllCompletedEventHandler
        Public Event GetEntregaSapAuditoriaCompleted As GetEntregaSapAuditoriaCompletedEventHandler
        Public Event Get_EntregasSAPLineAuditoriaCompleted As Get_EntregasSAPLineAuditoriaCompletedEventHandler
        Public Event CreateAuditoriaEntregaRecibidaCompleted As CreateAuditoriaEntregaRecibidaCompletedEventHandler
        Public Event UpdateExistenciaAuditoriaCompleted As UpdateExistenciaAuditoriaCompletedEventHandler
        Public Event AgregarLineaFacturaProveedorSAPCompleted As AgregarLineaFacturaProveedorSAPCompletedEventHandler
        Public Event UpdateCostoArticuloEMCompleted As UpdateCostoArticuloEMCompletedEventHandler
        Public Event Get_TransacionalEntregasProfitLineCompleted As Get_TransacionalEntregasProfitLineCompletedEventHandler
        Public Event GetAlmacenPosTransaccionalEntregaProfitCompleted As GetAlmacenPosTransaccionalEntregaProfitCompletedEventHandler
        Public Event CreateTrasladoDestinoProfit2K8Completed As CreateTrasladoDestinoProfit2K8CompletedEventHandler
        Public Event UpdateTransaccionalEntregaProfitRecibidoCompleted As UpdateTransaccionalEntregaProfitRecibidoCompletedEventHandler
        Public Event UpdateTransaccionalEntregaProfitRechazadoCompleted As UpdateTransaccionalEntregaProfitRechazadoCompletedEventHandler
        Public Event GetTransaccionalEntregaProfitSelectAllCompleted As GetTransaccionalEntregaProfitSelectAllCompletedEventHandler
        Public Event GetNextSolicitudTrasladoCorrelativoCompleted As GetNextSolicitudTrasladoCorrelativoCompletedEventHandler
        Public Event GetSolicitudTrasladoMercanciaByIdCompleted As GetSolicitudTrasladoMercanciaByIdCompletedEventHandler
        Public Event GetSolicitudTrasladoMercanciaSelectAllCompleted As GetSolicitudTrasladoMercanciaSelectAllCompletedEventHandler
        Public Event CreateUpdateSolicitudTrasladoMercanciaCompleted As CreateUpdateSolicitudTrasladoMercanciaCompletedEventHandler
        Public Event DeleteSolicitudTrasladoPreliminarByIdCompleted As DeleteSolicitudTrasladoPreliminarByIdCompletedEventHandler
        Public Event UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdCompleted As UpdateNORVALOR_SolicitudTrasladoHDRAnuladoByIdCompletedEventHandler
        Public Event GetSolicitudesTrasladosMercanciaPorProcesarAllCompleted As GetSolicitudesTrasladosMercanciaPorProcesarAllCompletedEventHandler
        Public Event GetSolicitudTrasladoMercanciaPorProcesarByIdCompleted As GetSolicitudTrasladoMercanciaPorProcesarByIdCompletedEventHandler
        Public Event GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaCompleted As GetBuscarSolicitudesSelectAll_To_TrasladoMercanciaCompletedEventHandler
        Public Event GetTrasladoMercanciaFromSolicitudByIdCompleted As GetTrasladoMercanciaFromSolicitudByIdCompletedEventHandler
        Public Event UpdateDocStatusSolicitudTrasladoCompleted As UpdateDocStatusSolicitudTrasladoCompletedEventHandler
        Public Event GetUnidadesDisponiblesGalponCompleted As GetUnidadesDisponiblesGalponCompletedEventHandler
        Public Event UpdateEstatusReposicionCompleted As UpdateEstatusReposicionCompletedEventHandler
        Public Event DeleteReposicionCompleted As DeleteReposicionCompletedEventHandler
        Public Event GetDiferenciaFechaReposicionCompleted As GetDiferenciaFechaReposicionCompletedEventHandler
        Public Event CreateUpdateReposicionCompleted As CreateUpdateReposicionCompletedEventHandler
        Public Event UpdateReposicionCompleted As UpdateReposicionCompletedEventHandler
        Public Event ConsultarVentasGeneralesCompleted As ConsultarVentasGeneralesCompletedEventHandler
        Public Event GetDetalleListaVentasGeneralCompleted As GetDetalleListaVentasGeneralCompletedEventHandler
        Public Event GetCobrosSeleccionCompleted As GetCobrosSeleccionCompletedEventHandler
        Public Event ConsultarLineaCodigoCompleted As ConsultarLineaCodigoCompletedEventHandler
        Public Event GetNextComboNumberCompleted As GetNextComboNumberCompletedEventHandler
        Public Event InsertOrUpdateExistenciaComboCompleted As InsertOrUpdateExistenciaComboCompletedEventHandler
        Public Event GetArticuloAltComboBusquedaCompleted As GetArticuloAltComboBusquedaCompletedEventHandler
        Public Event GetConsultarPromocionHDRCompleted As GetConsultarPromocionHDRCompletedEventHandler
        Public Event GetPromocionSelectByCodigoCompleted As GetPromocionSelectByCodigoCompletedEventHandler
        Public Event GetPromocionHdrSelectCompleted As GetPromocionHdrSelectCompletedEventHandler
        Public Event GetPromocionLineSelectCompleted As GetPromocionLineSelectCompletedEventHandler
        Public Event GetPromocionListaPreciosSelectCompleted As GetPromocionListaPreciosSelectCompletedEventHandler
        Public Event GetArticuloPromocionBusquedaCompleted As GetArticuloPromocionBusquedaCompletedEventHandler
        Public Event GetTipoPromocionCompleted As GetTipoPromocionCompletedEventHandler
        Public Event CreateUpdatePromocionCompleted As CreateUpdatePromocionCompletedEventHandler
        Public Event GetNextPromocionNumberCompleted As GetNextPromocionNumberCompletedEventHandler
        Public Event GetPromocionGrupoLineSelectCompleted As GetPromocionGrupoLineSelectCompletedEventHandler
        Public Event GetListasPrecioBuscadorPromocionCompleted As GetListasPrecioBuscadorPromocionCompletedEventHandler
        Public Event GetNextGrupoPromocionNumberCompleted As GetNextGrupoPromocionNumberCompletedEventHandler
        Public Event GetGruposPromocionBuscadorCompleted As GetGruposPromocionBuscadorCompletedEventHandler
        Public Event GetGrupoPromocionSelectInfoByCodigoCompleted As GetGrupoPromocionSelectInfoByCodigoCompletedEventHandler
        Public Event CreateUpdateGrupoPromocionCompleted As CreateUpdateGrupoPromocionCompletedEventHandler
        Public Event GetGrupoPromocionVerificaAsignacionByCodigoCompleted As GetGrupoPromocionVerificaAsignacionByCodigoCompletedEventHandler
        Public Event GetGiftCardAllCompleted As GetGiftCardAllCompletedEventHandler
        Public Event GetGitfCardSelectCompleted As GetGitfCardSelectCompletedEventHandler
        Public Event UpdateAsignacionGiftCardCompleted As UpdateAsignacionGiftCardCompletedEventHandler
        Public Event CreateUpdateGiftCardCompleted As CreateUpdateGiftCardCompletedEventHandler
        Public Event DeleteGiftCardCompleted As DeleteGiftCardCompletedEventHandler
        Public Event GetCobroByGiftCardCompleted As GetCobroByGiftCardCompletedEventHandler
        Public Event UpdateSaldoGiftCardCompleted As UpdateSaldoGiftCardCompletedEventHandler
        Public Event GetCaja_FormaPagoGiftCardCompleted As GetCaja_FormaPagoGiftCardCompletedEventHandler
        Public Event GetGitfCardVerifyExistsCompleted As GetGitfCardVerifyExistsCompletedEventHandler
        Public Event UpdateRecargaGiftCardCompleted As UpdateRecargaGiftCardCompletedEventHandler
        Public Event UpdateEstatusGiftCardCompleted As UpdateEstatusGiftCardCompletedEventHandler
        Public Event GetNextSorteoNumberCompleted As GetNextSorteoNumberCompletedEventHandler
        Public Event GetConsultarSorteosHDRCompleted As GetConsultarSorteosHDRCompletedEventHandler
        Public Event GetSorteosActivosSelectAllCompleted As GetSorteosActivosSelectAllCompletedEventHandler
        Public Event GetSorteoSelectByCodigoCompleted As GetSorteoSelectByCodigoCompletedEventHandler
        Public Event CreateUpdateSorteoCompleted As CreateUpdateSorteoCompletedEventHandler
        Public Event GetParametrizacionFidelizacionCompleted As GetParametrizacionFidelizacionCompletedEventHandler
        Public Event GetNextFidelizacionNumberCompleted As GetNextFidelizacionNumberCompletedEventHandler
        Public Event GetFidelizacionSelectAllCompleted As GetFidelizacionSelectAllCompletedEventHandler
        Public Event GetFidelizacionesActivasSelectAllCompleted As GetFidelizacionesActivasSelectAllCompletedEventHandler
        Public Event GetFidelizacionesActivasSelectorCompleted As GetFidelizacionesActivasSelectorCompletedEventHandler
        Public Event GetFidelizacionSelectAllBuscadorCompleted As GetFidelizacionSelectAllBuscadorCompletedEventHandler
        Public Event GetFidelizacionSelectByCodigoCompleted As GetFidelizacionSelectByCodigoCompletedEventHandler
        Public Event CreateOrUpdateFidelizacionCompleted As CreateOrUpdateFidelizacionCompletedEventHandler
        Public Event GetWalletAllCompleted As GetWalletAllCompletedEventHandler
        Public Event GetWalletSelectCompleted As GetWalletSelectCompletedEventHandler
        Public Event CreateUpdateWalletCompleted As CreateUpdateWalletCompletedEventHandler
        Public Event DeleteWalletCompleted As DeleteWalletCompletedEventHandler
        Public Event GetCobroByWalletCompleted As GetCobroByWalletCompletedEventHandler
        Public Event UpdateSaldoWalletCompleted As UpdateSaldoWalletCompletedEventHandler
        Public Event GetCaja_FormaPagoWalletCompleted As GetCaja_FormaPagoWalletCompletedEventHandler
        Public Event GetWalletVerifyExistsCompleted As GetWalletVerifyExistsCompletedEventHandler
        Public Event UpdateRecargaWalletCompleted As UpdateRecargaWalletCompletedEventHandler
        Public Event UpdateDebitoWalletCompleted As UpdateDebitoWalletCompletedEventHandler
        Public Event UpdateEstatusWalletCompleted As UpdateEstatusWalletCompletedEventHandler
        Public Event GetWalletVerificaTipoMonedaExistsCompleted As GetWalletVerificaTipoMonedaExistsCompletedEventHandler
        Public Event GetWalletPlantillaExportacionCompleted As GetWalletPlantillaExportacionCompletedEventHandler
        Public Event GetGrupoWalletAllCompleted As GetGrupoWalletAllCompletedEventHandler
        Public Event GetGrupoWalletByUsuarioCompleted As GetGrupoWalletByUsuarioCompletedEventHandler
        Public Event GetGrupoWalletByCodigoCompleted As GetGrupoWalletByCodigoCompletedEventHandler
        Public Event GetGrupoWalletAsignadoCompleted As GetGrupoWalletAsignadoCompletedEventHandler
        Public Event CreateUpdateGrupoWalletCompleted As CreateUpdateGrupoWalletCompletedEventHandler
        Public Event DeleteGrupoWalletCompleted As DeleteGrupoWalletCompletedEventHandler
        Public Event InsertRecargaGrupoWalletCompleted As InsertRecargaGrupoWalletCompletedEventHandler
        Public Event InsertDebitoGrupoWalletCompleted As InsertDebitoGrupoWalletCompletedEventHandler
        Public Event CreateUpdateCajaOperativaCompleted As CreateUpdateCajaOperativaCompletedEventHandler
        Public Event GetNextAperturaCajaNumberEgresosCompleted As GetNextAperturaCajaNumberEgresosCompletedEventHandler
        Public Event GetAperturaCajaOperativaSelectCompleted As GetAperturaCajaOperativaSelectCompletedEventHandler
        Public Event UpdateCajaSaldoAnteriorCompleted As UpdateCajaSaldoAnteriorCompletedEventHandler
        Public Event CreateUpdateAperturaCajaEgresoCompleted As CreateUpdateAperturaCajaEgresoCompletedEventHandler
        Public Event CreateUpdateAperturaCajaCompleted As CreateUpdateAperturaCajaCompletedEventHandler
        Public Event GetTipoEgresoAllCompleted As GetTipoEgresoAllCompletedEventHandler
        Public Event GetMovimientoBovedaCorrelativoCompleted As GetMovimientoBovedaCorrelativoCompletedEventHandler
        Public Event GetMovimientosBovedaAllCompleted As GetMovimientosBovedaAllCompletedEventHandler
        Public Event GetbuscarMovimientosBovedaHDRCompleted As GetbuscarMovimientosBovedaHDRCompletedEventHandler
        Public Event CreateUpdate_MovimientoBovedaCompleted As CreateUpdate_MovimientoBovedaCompletedEventHandler
        Public Event UpdateMoviminetoBovedaEgresoAnuladoCompleted As UpdateMoviminetoBovedaEgresoAnuladoCompletedEventHandler
        Public Event GetTipoIngresoAllCompleted As GetTipoIngresoAllCompletedEventHandler
        Public Event GetMovimientoBovedaCorrelativoIngresosCompleted As GetMovimientoBovedaCorrelativoIngresosCompletedEventHandler
        Public Event GetMovimientosBovedaIngresosAllCompleted As GetMovimientosBovedaIngresosAllCompletedEventHandler
        Public Event GetbuscarMovimientosBovedaHDR_IngresosCompleted As GetbuscarMovimientosBovedaHDR_IngresosCompletedEventHandler
        Public Event CreateUpdate_MovimientoBovedaIngresosCompleted As CreateUpdate_MovimientoBovedaIngresosCompletedEventHandler
        Public Event UpdateMoviminetoBovedaIngresoAnuladoCompleted As UpdateMoviminetoBovedaIngresoAnuladoCompletedEventHandler
        Public Event GetTrasladoBovedaAllCompleted As GetTrasladoBovedaAllCompletedEventHandler
        Public Event CreateUpdate_TrasladoBovedaCompleted As CreateUpdate_TrasladoBovedaCompletedEventHandler
        Public Event GetbuscarTrasladosBovedaHDRCompleted As GetbuscarTrasladosBovedaHDRCompletedEventHandler
        Public Event GetValesSelectAllCompleted As GetValesSelectAllCompletedEventHandler
        Public Event GetValesLineSelectCompleted As GetValesLineSelectCompletedEventHandler
        Public Event GetValesHDRSelectCompleted As GetValesHDRSelectCompletedEventHandler
        Public Event GetValesAllCompleted As GetValesAllCompletedEventHandler
        Public Event GetValesCorrelativoCompleted As GetValesCorrelativoCompletedEventHandler
        Public Event Create_ValesCompleted As Create_ValesCompletedEventHandler
        Public Event GetValesfacturasAllCompleted As GetValesfacturasAllCompletedEventHandler
        Public Event GetValesAConciliarAllCompleted As GetValesAConciliarAllCompletedEventHandler
        Public Event GetArticuloValeFacturasTodosCompleted As GetArticuloValeFacturasTodosCompletedEventHandler
        Public Event CreateUpdate_Vales_facturaCompleted As CreateUpdate_Vales_facturaCompletedEventHandler
        Public Event Cerrar_ValeCompleted As Cerrar_ValeCompletedEventHandler
        Public Event DeleteValesFacturaCompleted As DeleteValesFacturaCompletedEventHandler
        Public Event UpdatePaseBovedaAprobadoTransCompleted As UpdatePaseBovedaAprobadoTransCompletedEventHandler
        Public Event GetBovedaLineSelectRowCompleted As GetBovedaLineSelectRowCompletedEventHandler
        Public Event UpdatePaseBovedaLineRechazadoCompleted As UpdatePaseBovedaLineRechazadoCompletedEventHandler
        Public Event ListadoPasesLiberadosRechazadosXEstatusCompleted As ListadoPasesLiberadosRechazadosXEstatusCompletedEventHandler
        Public Event ListadoTodosPasesLiberadosRechazadosCompleted As ListadoTodosPasesLiberadosRechazadosCompletedEventHandler
        Public Event GetComprobantesRetencionIVA_AllCompleted As GetComprobantesRetencionIVA_AllCompletedEventHandler
        Public Event GetDocumentosPendienteRetencionIVA_AllCompleted As GetDocumentosPendienteRetencionIVA_AllCompletedEventHandler
        Public Event GetComprobanteRetencionIVACompleted As GetComprobanteRetencionIVACompletedEventHandler
        Public Event GetDesgloseComprobanteRetencionIVAByDocNumCompleted As GetDesgloseComprobanteRetencionIVAByDocNumCompletedEventHandler
        Public Event CreateComprobantesRetencionIVA_TransCompleted As CreateComprobantesRetencionIVA_TransCompletedEventHandler
        Public Event UpdateComprobantesRetencionIVA_AnuladoByIdCompleted As UpdateComprobantesRetencionIVA_AnuladoByIdCompletedEventHandler
        Public Event GetSUBGRUPO_SelectAllByCodigoCompleted As GetSUBGRUPO_SelectAllByCodigoCompletedEventHandler
        Public Event GetSubgrupo_SelectAllByGrupoArticuloCompleted As GetSubgrupo_SelectAllByGrupoArticuloCompletedEventHandler
        Public Event GetSubGrupoAsignadoCompleted As GetSubGrupoAsignadoCompletedEventHandler
        Public Event DeleteSUBGRUPOCompleted As DeleteSUBGRUPOCompletedEventHandler
        Public Event CreateUpdateSubgrupoCompleted As CreateUpdateSubgrupoCompletedEventHandler
        Public Event GetListaArticuloByMarcaCompleted As GetListaArticuloByMarcaCompletedEventHandler
        Public Event GetMarcaByCodigoCompleted As GetMarcaByCodigoCompletedEventHandler
        Public Event CreateMarcaCompleted As CreateMarcaCompletedEventHandler
        Public Event DeleteMarcaByCodigoCompleted As DeleteMarcaByCodigoCompletedEventHandler
        Public Event GetNextMarcaNumberCompleted As GetNextMarcaNumberCompletedEventHandler
        Public Event GetMarcaAllCompleted As GetMarcaAllCompletedEventHandler
        Public Event GetNextDepartamentoNumberCompleted As GetNextDepartamentoNumberCompletedEventHandler
        Public Event GetDepartamentoSelectCompleted As GetDepartamentoSelectCompletedEventHandler
        Public Event GetDepartamentoSelectAllCompleted As GetDepartamentoSelectAllCompletedEventHandler
        Public Event DeleteDepartamentoCompleted As DeleteDepartamentoCompletedEventHandler
        Public Event CreateUpdateDepartamentoCompleted As CreateUpdateDepartamentoCompletedEventHandler
        Public Event GetListaArticuloByDepartamentoCompleted As GetListaArticuloByDepartamentoCompletedEventHandler
        Public Event UpdateDepartamentoEnNORVALOR_SAP_ARTICULOCompleted As UpdateDepartamentoEnNORVALOR_SAP_ARTICULOCompletedEventHandler
        Public Event GetCategoriasByCodigoCompleted As GetCategoriasByCodigoCompletedEventHandler
        Public Event GetCategoriaAsignadoCompleted As GetCategoriaAsignadoCompletedEventHandler
        Public Event GetCategoriasAllCompleted As GetCategoriasAllCompletedEventHandler
        Public Event CreateUpdateCategoriaCompleted As CreateUpdateCategoriaCompletedEventHandler
        Public Event DeleteCategoriaCompleted As DeleteCategoriaCompletedEventHandler
        Public Event GetTexturasByCodigoCompleted As GetTexturasByCodigoCompletedEventHandler
        Public Event GetTexturaAsignadoCompleted As GetTexturaAsignadoCompletedEventHandler
        Public Event GetTexturasAllCompleted As GetTexturasAllCompletedEventHandler
        Public Event CreateUpdateTexturaCompleted As CreateUpdateTexturaCompletedEventHandler
        Public Event DeleteTexturaCompleted As DeleteTexturaCompletedEventHandler
        Public Event GetComposicionByCodigoCompleted As GetComposicionByCodigoCompletedEventHandler
        Public Event GetComposicionAsignadoCompleted As GetComposicionAsignadoCompletedEventHandler
        Public Event GetComposicionAllCompleted As GetComposicionAllCompletedEventHandler
        Public Event CreateUpdateComposicionCompleted As CreateUpdateComposicionCompletedEventHandler
        Public Event DeleteComposicionCompleted As DeleteComposicionCompletedEventHandler
        Public Event GetFormaGeometricaByCodigoCompleted As GetFormaGeometricaByCodigoCompletedEventHandler
        Public Event GetFormaGeometricaAsignadoCompleted As GetFormaGeometricaAsignadoCompletedEventHandler
        Public Event GetFormaGeometricaAllCompleted As GetFormaGeometricaAllCompletedEventHandler
        Public Event CreateUpdateFormaGeometricaCompleted As CreateUpdateFormaGeometricaCompletedEventHandler
        Public Event DeleteFormaGeometricaCompleted As DeleteFormaGeometricaCompletedEventHandler
        Public Event GetColoresByCodigoCompleted As GetColoresByCodigoCompletedEventHandler
        Public Event GetColorAsignadoCompleted As GetColorAsignadoCompletedEventHandler
        Public Event GetColoresAllCompleted As GetColoresAllCompletedEventHandler
        Public Event CreateUpdateColoresCompleted As CreateUpdateColoresCompletedEventHandler
        Public Event DeleteColoresCompleted As DeleteColoresCompletedEventHandler
        Public Event GetTipoArticuloByCodigoCompleted As GetTipoArticuloByCodigoCompletedEventHandler
        Public Event GetTipoArticuloAsignadoCompleted As GetTipoArticuloAsignadoCompletedEventHandler
        Public Event GetTipoArticuloAllCompleted As GetTipoArticuloAllCompletedEventHandler
        Public Event CreateUpdateTipoArticuloCompleted As CreateUpdateTipoArticuloCompletedEventHandler
        Public Event DeleteTipoArticuloCompleted As DeleteTipoArticuloCompletedEventHandler
        Public Event GetGrupoUndMedidaMaestroByCodigoCompleted As GetGrupoUndMedidaMaestroByCodigoCompletedEventHandler
        Public Event GetUnidadesMedidaByGrupoUMCompleted As GetUnidadesMedidaByGrupoUMCompletedEventHandler
        Public Event GetUnidadesMedidaByCodArticuloCompleted As GetUnidadesMedidaByCodArticuloCompletedEventHandler
        Public Event GetUndMedidaByCodigoCompleted As GetUndMedidaByCodigoCompletedEventHandler
        Public Event GetUndMedidaByCodigoProfitCompleted As GetUndMedidaByCodigoProfitCompletedEventHandler
        Public Event GetUndMedGrpUMAsignadaArticuloCompleted As GetUndMedGrpUMAsignadaArticuloCompletedEventHandler
        Public Event GetGrupoUndMedidaAsignadoCompleted As GetGrupoUndMedidaAsignadoCompletedEventHandler
        Public Event CreateUpdateGrupoUndMedidaCompleted As CreateUpdateGrupoUndMedidaCompletedEventHandler
        Public Event DeleteGrupoUndMedidaCompleted As DeleteGrupoUndMedidaCompletedEventHandler
        Public Event GetGruposUnidadesMedidaCompleted As GetGruposUnidadesMedidaCompletedEventHandler
        Public Event GetGruposUnidadesMedidaAllCompleted As GetGruposUnidadesMedidaAllCompletedEventHandler
        Public Event GetUnidadesMedidaCompleted As GetUnidadesMedidaCompletedEventHandler
        Public Event GetUnidadesMedidaAllCompleted As GetUnidadesMedidaAllCompletedEventHandler
        Public Event GetUndMedidaAsignadoCompleted As GetUndMedidaAsignadoCompletedEventHandler
        Public Event CreateUpdateUnidadMedidaCompleted As CreateUpdateUnidadMedidaCompletedEventHandler
        Public Event DeleteUndMedidaCompleted As DeleteUndMedidaCompletedEventHandler
        Public Event GetClienteEstructuraCompleted As GetClienteEstructuraCompletedEventHandler
        Public Event GetDireccionesClienteByCodClienteCompleted As GetDireccionesClienteByCodClienteCompletedEventHandler
        Public Event CreateUpdateClienteBackOfficeCompleted As CreateUpdateClienteBackOfficeCompletedEventHandler
        Public Event GetClienteSelectRifCompleted As GetClienteSelectRifCompletedEventHandler
        Public Event GetClienteSelectAllCompleted As GetClienteSelectAllCompletedEventHandler
        Public Event GetListadoClientesCompleted As GetListadoClientesCompletedEventHandler
        Public Event GetListadoClientesTipoCompleted As GetListadoClientesTipoCompletedEventHandler
        Public Event GetTipoClienteAllCompleted As GetTipoClienteAllCompletedEventHandler
        Public Event GetTipoClienteSelectorCompleted As GetTipoClienteSelectorCompletedEventHandler
        Public Event GetProveedorByCodigoCompleted As GetProveedorByCodigoCompletedEventHandler
        Public Event CreateOrUpdate_ProveedorCompleted As CreateOrUpdate_ProveedorCompletedEventHandler
        Public Event DeleteProveedorCompleted As DeleteProveedorCompletedEventHandler
        Public Event VerificaProveedorAEliminarCompleted As VerificaProveedorAEliminarCompletedEventHandler
        Public Event GetProveedorCompleted As GetProveedorCompletedEventHandler
        Public Event GetProveedoresAllCompleted As GetProveedoresAllCompletedEventHandler
        Public Event GetTipoProveedorAllCompleted As GetTipoProveedorAllCompletedEventHandler
        Public Event GetCondicionesDeCreditoCompleted As GetCondicionesDeCreditoCompletedEventHandler
        Public Event GetVendedorSapB1AllCompleted As GetVendedorSapB1AllCompletedEventHandler
        Public Event GetSapVendedoresAllCompleted As GetSapVendedoresAllCompletedEventHandler
        Public Event GetVendedorActivosAllCompleted As GetVendedorActivosAllCompletedEventHandler
        Public Event GetSapVendedoresByIdCompleted As GetSapVendedoresByIdCompletedEventHandler
        Public Event GetNextIdVendedoresCompleted As GetNextIdVendedoresCompletedEventHandler
        Public Event InsertVendedorCompleted As InsertVendedorCompletedEventHandler
        Public Event GetRepartidoresAllCompleted As GetRepartidoresAllCompletedEventHandler
        Public Event GetRepartidoresActivosAllCompleted As GetRepartidoresActivosAllCompletedEventHandler
        Public Event GetRepartidorByIdCompleted As GetRepartidorByIdCompletedEventHandler
        Public Event GetNextIdRepartidorCompleted As GetNextIdRepartidorCompletedEventHandler
        Public Event InsertOrUpdateRepartidorCompleted As InsertOrUpdateRepartidorCompletedEventHandler
        Public Event GetTipoFormaPagoAllCompleted As GetTipoFormaPagoAllCompletedEventHandler
        Public Event GetFormasDePagoByTipoFormaPagoCompleted As GetFormasDePagoByTipoFormaPagoCompletedEventHandler
        Public Event GetNextFormasPagoNumberCompleted As GetNextFormasPagoNumberCompletedEventHandler
        Public Event CreateUpdateCondicionPagoCompleted As CreateUpdateCondicionPagoCompletedEventHandler
        Public Event CreateUpdateFormapagoPagoSucursalCompleted As CreateUpdateFormapagoPagoSucursalCompletedEventHandler
        Public Event DeleteFormaPagoCompleted As DeleteFormaPagoCompletedEventHandler
        Public Event GetFormaPagoAllCompleted As GetFormaPagoAllCompletedEventHandler
        Public Event GetFormaPagoSelectCompleted As GetFormaPagoSelectCompletedEventHandler
        Public Event GetFormaPagoByTipoCompleted As GetFormaPagoByTipoCompletedEventHandler
        Public Event GetFormaPagoSucursalSelectAllCompleted As GetFormaPagoSucursalSelectAllCompletedEventHandler
        Public Event GetFormaPagoSucursalSelectByCodSucursalCompleted As GetFormaPagoSucursalSelectByCodSucursalCompletedEventHandler
        Public Event GetFormaPagoAll_MultiSelectorCompleted As GetFormaPagoAll_MultiSelectorCompletedEventHandler
        Public Event GetTipoPagoSelectorCompleted As GetTipoPagoSelectorCompletedEventHandler
        Public Event GetFormaPagoSelectorPromocionCompleted As GetFormaPagoSelectorPromocionCompletedEventHandler
        Public Event GetBancoIntAllCompleted As GetBancoIntAllCompletedEventHandler
        Public Event GetCajasERPCompleted As GetCajasERPCompletedEventHandler
        Public Event GetCuentaBancoAllCompleted As GetCuentaBancoAllCompletedEventHandler
        Public Event GetTarjetaAllCompleted As GetTarjetaAllCompletedEventHandler
        Public Event GetTipoFormaReintegroAllCompleted As GetTipoFormaReintegroAllCompletedEventHandler
        Public Event GetFormasDeReintegroByTipoFormaReintegroCompleted As GetFormasDeReintegroByTipoFormaReintegroCompletedEventHandler
        Public Event GetNextFormasReintegroNumberCompleted As GetNextFormasReintegroNumberCompletedEventHandler
        Public Event CreateUpdateFormaReintegroCompleted As CreateUpdateFormaReintegroCompletedEventHandler
        Public Event CreateUpdateFormaReintegroSucursalCompleted As CreateUpdateFormaReintegroSucursalCompletedEventHandler
        Public Event DeleteFormaReintegroCompleted As DeleteFormaReintegroCompletedEventHandler
        Public Event GetFormaReintegroAllCompleted As GetFormaReintegroAllCompletedEventHandler
        Public Event GetFormaReintegroSelectCompleted As GetFormaReintegroSelectCompletedEventHandler
        Public Event GetFormaReintegroSucursalSelectAllCompleted As GetFormaReintegroSucursalSelectAllCompletedEventHandler
        Public Event GetFormaReintegroSucursalSelectByCodSucursalCompleted As GetFormaReintegroSucursalSelectByCodSucursalCompletedEventHandler
        Public Event GetFormaReintegroAll_MultiSelectorCompleted As GetFormaReintegroAll_MultiSelectorCompletedEventHandler
        Public Event GetBancoAllCompleted As GetBancoAllCompletedEventHandler
        Public Event GetPlandeCuentaSapAllCompleted As GetPlandeCuentaSapAllCompletedEventHandler
        Public Event GetImpuestosSAPB1AllCompleted As GetImpuestosSAPB1AllCompletedEventHandler
        Public Event ConsultarCombosCompleted As ConsultarCombosCompletedEventHandler
        Public Event CrearUpdateComboCompleted As CrearUpdateComboCompletedEventHandler
        Public Event GetComboSelectAllCompleted As GetComboSelectAllCompletedEventHandler
        Public Event UpdatePreciosComboCompleted As UpdatePreciosComboCompletedEventHandler
        Public Event GetAlmacenesAllCompleted As GetAlmacenesAllCompletedEventHandler
        Public Event GetAlmacenSapOrigenTrasladoCompleted As GetAlmacenSapOrigenTrasladoCompletedEventHandler
        Public Event GetAlmacenesMaestroCompleted As GetAlmacenesMaestroCompletedEventHandler
        Public Event GetNextAlmacenNumberCompleted As GetNextAlmacenNumberCompletedEventHandler
        Public Event GetAlmacenByCodigoCompleted As GetAlmacenByCodigoCompletedEventHandler
        Public Event CreateExistenciasAlmacenCompleted As CreateExistenciasAlmacenCompletedEventHandler
        Public Event CreateUpdateAlmacenCompleted As CreateUpdateAlmacenCompletedEventHandler
        Public Event GetParametrizacion_Almacenes_ByIdCompleted As GetParametrizacion_Almacenes_ByIdCompletedEventHandler
        Public Event GetAlmacenParametrizacionCompleted As GetAlmacenParametrizacionCompletedEventHandler
        Public Event GetUbicacionByCodigoCompleted As GetUbicacionByCodigoCompletedEventHandler
        Public Event GetUbicacionesByAlmacenCompleted As GetUbicacionesByAlmacenCompletedEventHandler
        Public Event GetVerificacionBloquearUbicacionCompleted As GetVerificacionBloquearUbicacionCompletedEventHandler
        Public Event CreateUpdateUbicacionCompleted As CreateUpdateUbicacionCompletedEventHandler
        Public Event GetUltimaUbicacionDeEntradaByAlmacenCompleted As GetUltimaUbicacionDeEntradaByAlmacenCompletedEventHandler
        Public Event GetUbicacionesArticuloByAlmacenCompleted As GetUbicacionesArticuloByAlmacenCompletedEventHandler
        Public Event GetExistenciaUbicacionArticuloByCodigoCompleted As GetExistenciaUbicacionArticuloByCodigoCompletedEventHandler
        Public Event GetNextIdMotivosNotaDebitoCompleted As GetNextIdMotivosNotaDebitoCompletedEventHandler
        Public Event GetMotivosNotaDebitoByIdCompleted As GetMotivosNotaDebitoByIdCompletedEventHandler
        Public Event InsertarMotivosNotaDebitoCompleted As InsertarMotivosNotaDebitoCompletedEventHandler
        Public Event DeleteMotivoNotaDebitoCompleted As DeleteMotivoNotaDebitoCompletedEventHandler
        Public Event GetNextIdMotivosDescuentosCompleted As GetNextIdMotivosDescuentosCompletedEventHandler
        Public Event GetMotivosDescuentosByIdCompleted As GetMotivosDescuentosByIdCompletedEventHandler
        Public Event InsertarMotivosDescuentosCompleted As InsertarMotivosDescuentosCompletedEventHandler
        Public Event DeleteMotivoDescuentosCompleted As DeleteMotivoDescuentosCompletedEventHandler
        Public Event GetNextIdMotivosCambioPrecioCompleted As GetNextIdMotivosCambioPrecioCompletedEventHandler
        Public Event GetMotivosCambioPrecioByIdCompleted As GetMotivosCambioPrecioByIdCompletedEventHandler
        Public Event InsertarMotivosCambioPrecioCompleted As InsertarMotivosCambioPrecioCompletedEventHandler
        Public Event DeleteMotivoCambioPrecioCompleted As DeleteMotivoCambioPrecioCompletedEventHandler
        Public Event GetNextIdMotivosNCCompleted As GetNextIdMotivosNCCompletedEventHandler
        Public Event GetMotivosNCByIdCompleted As GetMotivosNCByIdCompletedEventHandler
        Public Event InsertarMotivosNCCompleted As InsertarMotivosNCCompletedEventHandler
        Public Event DeleteMotivoNCCompleted As DeleteMotivoNCCompletedEventHandler
        Public Event GetMotivosAjusteCompleted As GetMotivosAjusteCompletedEventHandler
        Public Event GetMotivosAjusteALlCompleted As GetMotivosAjusteALlCompletedEventHandler
        Public Event GetCuentaContableMotivoAjusteCompleted As GetCuentaContableMotivoAjusteCompletedEventHandler
        Public Event GetNextIdMotivosAjusteInvCompleted As GetNextIdMotivosAjusteInvCompletedEventHandler
        Public Event GetMotivosAjusInvByIdCompleted As GetMotivosAjusInvByIdCompletedEventHandler
        Public Event InsertarMotivosAjustesInvCompleted As InsertarMotivosAjustesInvCompletedEventHandler
        Public Event DeleteMotivoAjusteInvCompleted As DeleteMotivoAjusteInvCompletedEventHandler
        Public Event GetNextIdCanalDeVentaCompleted As GetNextIdCanalDeVentaCompletedEventHandler
        Public Event GetCanalDeVentaByIdCompleted As GetCanalDeVentaByIdCompletedEventHandler
        Public Event InsertarUpdateCanalDeVentaCompleted As InsertarUpdateCanalDeVentaCompletedEventHandler
        Public Event DeleteCanalDeVentaCompleted As DeleteCanalDeVentaCompletedEventHandler
        Public Event GetNextIdMedioDeEnvioCompleted As GetNextIdMedioDeEnvioCompletedEventHandler
        Public Event GetMedioDeEnvioByIdCompleted As GetMedioDeEnvioByIdCompletedEventHandler
        Public Event InsertarUpdateMedioDeEnvioCompleted As InsertarUpdateMedioDeEnvioCompletedEventHandler
        Public Event DeleteMedioDeEnvioCompleted As DeleteMedioDeEnvioCompletedEventHandler
        Public Event GetListasDePrecioVentaCompleted As GetListasDePrecioVentaCompletedEventHandler
        Public Event GetListasDePrecioSAPB1Completed As GetListasDePrecioSAPB1CompletedEventHandler
        Public Event GetListasPrecioBuscadorSelectorCompleted As GetListasPrecioBuscadorSelectorCompletedEventHandler
        Public Event GetNextCodListaPrecioCompleted As GetNextCodListaPrecioCompletedEventHandler
        Public Event GetListaPrecioDefaultCompleted As GetListaPrecioDefaultCompletedEventHandler
        Public Event CreateUpdate_ListaPrecioCompleted As CreateUpdate_ListaPrecioCompletedEventHandler
        Public Event GetListaPrecioByIdCompleted As GetListaPrecioByIdCompletedEventHandler
        Public Event GetListaPrecioBaseAllCompleted As GetListaPrecioBaseAllCompletedEventHandler
        Public Event CreatePreciosArticulosByListaBaseCompleted As CreatePreciosArticulosByListaBaseCompletedEventHandler
        Public Event UpdatePreciosArticulosByListaBaseCompleted As UpdatePreciosArticulosByListaBaseCompletedEventHandler
        Public Event VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSCompleted As VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOSCompletedEventHandler
        Public Event GetArticuloConsultaPrecioCompleted As GetArticuloConsultaPrecioCompletedEventHandler
        Public Event GetArticuloConsultaPrecioByListaPrecioCompleted As GetArticuloConsultaPrecioByListaPrecioCompletedEventHandler
        Public Event GetArticulosConsultaFromListCompleted As GetArticulosConsultaFromListCompletedEventHandler
        Public Event GetArticuloTodosBusquedaAlmacenCompleted As GetArticuloTodosBusquedaAlmacenCompletedEventHandler
        Public Event GetArticuloTodosBusquedaByFiltroCompleted As GetArticuloTodosBusquedaByFiltroCompletedEventHandler
        Public Event GetArticulosBusquedaByFiltroCompleted As GetArticulosBusquedaByFiltroCompletedEventHandler
        Public Event GetArticuloTodosBusquedaGeneralCompleted As GetArticuloTodosBusquedaGeneralCompletedEventHandler
        Public Event GetArticuloAByCodBusquedaCompleted As GetArticuloAByCodBusquedaCompletedEventHandler
        Public Event GetListadeArtAlmacenOrigenCompleted As GetListadeArtAlmacenOrigenCompletedEventHandler
        Public Event GetArticulosPorAlmacenCompleted As GetArticulosPorAlmacenCompletedEventHandler
        Public Event GetArticulosPorProveedorCompleted As GetArticulosPorProveedorCompletedEventHandler
        Public Event GetArticulosPorAlmacenGrupoCompleted As GetArticulosPorAlmacenGrupoCompletedEventHandler
        Public Event GetArticuloExistenciaPorAlmacenCompleted As GetArticuloExistenciaPorAlmacenCompletedEventHandler
        Public Event GetArticulosTodosBusquedaCompleted As GetArticulosTodosBusquedaCompletedEventHandler
        Public Event GetMotivosFinancierosComprasAllBusquedaCompleted As GetMotivosFinancierosComprasAllBusquedaCompletedEventHandler
        Public Event GetMotivoServicioCompraByCodigoCompleted As GetMotivoServicioCompraByCodigoCompletedEventHandler
        Public Event GetArticulosPreciosByListaPrecioCompleted As GetArticulosPreciosByListaPrecioCompletedEventHandler
        Public Event Update_PreciosCompleted As Update_PreciosCompletedEventHandler
        Public Event Update_PreciosMGCompleted As Update_PreciosMGCompletedEventHandler
        Public Event Update_PreciosSAPARTICULOSMGCompleted As Update_PreciosSAPARTICULOSMGCompletedEventHandler
        Public Event Update_PreciosSAPARTICULOSCompleted As Update_PreciosSAPARTICULOSCompletedEventHandler
        Public Event GetCambiosDePreciosPorConfirmarCompleted As GetCambiosDePreciosPorConfirmarCompletedEventHandler
        Public Event GetNotificacionCambiosDePreciosPorConfirmarCompleted As GetNotificacionCambiosDePreciosPorConfirmarCompletedEventHandler
        Public Event UpdateConfirmacionCambiosDePreciosTransCompleted As UpdateConfirmacionCambiosDePreciosTransCompletedEventHandler
        Public Event CreateUpdateExistenciaCompleted As CreateUpdateExistenciaCompletedEventHandler
        Public Event GetExistenciasSucursalesCompleted As GetExistenciasSucursalesCompletedEventHandler
        Public Event GetUnidadesDisponiblesPorSucursalCompleted As GetUnidadesDisponiblesPorSucursalCompletedEventHandler
        Public Event GetMaestroArticuloByCodigoCompleted As GetMaestroArticuloByCodigoCompletedEventHandler
        Public Event DeleteArticulosCompleted As DeleteArticulosCompletedEventHandler
        Public Event VerificaExistenciaCeroCompleted As VerificaExistenciaCeroCompletedEventHandler
        Public Event GetVerifacaAnyTransactionArticuloCompleted As GetVerifacaAnyTransactionArticuloCompletedEventHandler
        Public Event CreateUpdateArticulosKLKPOSCompleted As CreateUpdateArticulosKLKPOSCompletedEventHandler
        Public Event GetArticuloAllBusquedaCompleted As GetArticuloAllBusquedaCompletedEventHandler
        Public Event GetArticulosSapSelectAllCompleted As GetArticulosSapSelectAllCompletedEventHandler
        Public Event UpdateCostoArticuloCompleted As UpdateCostoArticuloCompletedEventHandler
        Public Event GetTablaAdicionalSelectAllCompleted As GetTablaAdicionalSelectAllCompletedEventHandler
        Public Event GetTablaAdicionalSelectByCodigoCompleted As GetTablaAdicionalSelectByCodigoCompletedEventHandler
        Public Event InsertOrUpdateTablaAdicionalCompleted As InsertOrUpdateTablaAdicionalCompletedEventHandler
        Public Event DeleteTablaAdicionalByCodigoCompleted As DeleteTablaAdicionalByCodigoCompletedEventHandler
        Public Event VerificarCodigoCampoAdicionalEnUsoCompleted As VerificarCodigoCampoAdicionalEnUsoCompletedEventHandler
        Public Event GetAdicional03SelectAllCompleted As GetAdicional03SelectAllCompletedEventHandler
        Public Event GetAdicional05SelectAllCompleted As GetAdicional05SelectAllCompletedEventHandler
        Public Event GetBarrasPOSCompleted As GetBarrasPOSCompletedEventHandler
        Public Event GetCodBarrasByCodArticuloCompleted As GetCodBarrasByCodArticuloCompletedEventHandler
        Public Event DeleteBarrasByCodArticuloCompleted As DeleteBarrasByCodArticuloCompletedEventHandler
        Public Event CreateUpdateBarrasCompleted As CreateUpdateBarrasCompletedEventHandler
        Public Event GetItemCodeByCodeBarPOS_SAP_ArticuloCompleted As GetItemCodeByCodeBarPOS_SAP_ArticuloCompletedEventHandler
        Public Event GetBarrasAllCompleted As GetBarrasAllCompletedEventHandler
        Public Event VerificarSerialUnicoCompleted As VerificarSerialUnicoCompletedEventHandler
        Public Event GetDisponiblidaSerial_ArticuloCompleted As GetDisponiblidaSerial_ArticuloCompletedEventHandler
        Public Event GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloCompleted As GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloCompletedEventHandler
        Public Event UpdateIMEIDisponibleCompleted As UpdateIMEIDisponibleCompletedEventHandler
        Public Event CheckIMEI_DisponibleCompleted As CheckIMEI_DisponibleCompletedEventHandler
        Public Event IsImeiExistsCompleted As IsImeiExistsCompletedEventHandler
        Public Event Buscar_IMEISerial_ArticuloCompleted As Buscar_IMEISerial_ArticuloCompletedEventHandler
        Public Event VerificarIMEIUnicoCompleted As VerificarIMEIUnicoCompletedEventHandler
        Public Event GetDisponiblidaIMEI_ArticuloCompleted As GetDisponiblidaIMEI_ArticuloCompletedEventHandler
        Public Event GetLoteByCodigoCompleted As GetLoteByCodigoCompletedEventHandler
        Public Event GetLotesByCodArticuloCompleted As GetLotesByCodArticuloCompletedEventHandler
        Public Event GetArticulosGruposCompleted As GetArticulosGruposCompletedEventHandler
        Public Event GetNextGrupoArticuloNumberCompleted As GetNextGrupoArticuloNumberCompletedEventHandler
        Public Event GetGrupoArticuloSAPB1AllCompleted As GetGrupoArticuloSAPB1AllCompletedEventHandler
        Public Event GetGrupoArticulo_SelectAllByCodigoCompleted As GetGrupoArticulo_SelectAllByCodigoCompletedEventHandler
        Public Event GetGrupoAsignadoCompleted As GetGrupoAsignadoCompletedEventHandler
        Public Event DeleteGrupoArticuloCompleted As DeleteGrupoArticuloCompletedEventHandler
        Public Event CreateUpdateGrupoArticuloCompleted As CreateUpdateGrupoArticuloCompletedEventHandler
        ''' <summary>
        ''' The lowercase sp_ prefix has no effect on lookup. The name matches in any casing, like
        ''' every identifier in this class.
        ''' </summary>
        Public Event sp_NORVALOR_GetGrupoArticulos_ByCodArticuloCompleted As sp_NORVALOR_GetGrupoArticulos_ByCodArticuloCompletedEventHandler
        Public Event GetGruposArticulosVentaControladaCompleted As GetGruposArticulosVentaControladaCompletedEventHandler
        Public Event GetNextSubgrupoNumberCompleted As GetNextSubgrupoNumberCompletedEventHandler
        Public Event GetSubgrupo_SelectAllCompleted As GetSubgrupo_SelectAllCompletedEventHandler
        Public Event GetParametrizacionSelectAllCompleted As GetParametrizacionSelectAllCompletedEventHandler
        Public Event CreateUpdateParametrizacionesCompleted As CreateUpdateParametrizacionesCompletedEventHandler
        Public Event GetMonedasSAPB1AllCompleted As GetMonedasSAPB1AllCompletedEventHandler
        Public Event GetMonedasTiendaAllCompleted As GetMonedasTiendaAllCompletedEventHandler
        Public Event GetClienteContadoSAPCompleted As GetClienteContadoSAPCompletedEventHandler
        Public Event GetParametrizacionesSucursalAllCompleted As GetParametrizacionesSucursalAllCompletedEventHandler
        Public Event Get_ParametrizacionTickeraCompleted As Get_ParametrizacionTickeraCompletedEventHandler
        Public Event CreateUpdateParametrizacionTickeraCompleted As CreateUpdateParametrizacionTickeraCompletedEventHandler
        Public Event GetParametrizacionSerialOMSolicitadoCompleted As GetParametrizacionSerialOMSolicitadoCompletedEventHandler
        Public Event CreateUpdateParametrizacionSerialesOMCompleted As CreateUpdateParametrizacionSerialesOMCompletedEventHandler
        Public Event GetParametrizacionBalanzasSelectAllCompleted As GetParametrizacionBalanzasSelectAllCompletedEventHandler
        Public Event GetParametrizacionBalanzasModelosAllCompleted As GetParametrizacionBalanzasModelosAllCompletedEventHandler
        Public Event GetParametrizacionBalanzasSelectByCodigoCompleted As GetParametrizacionBalanzasSelectByCodigoCompletedEventHandler
        Public Event GetSerieSapAllCompleted As GetSerieSapAllCompletedEventHandler
        Public Event GetPaisesCompleted As GetPaisesCompletedEventHandler
        Public Event GetEstadosByCodPiasCompleted As GetEstadosByCodPiasCompletedEventHandler
        Public Event GetCondadosByCodEstadoCompleted As GetCondadosByCodEstadoCompletedEventHandler
        Public Event GetDistritosByCodCondadoCompleted As GetDistritosByCodCondadoCompletedEventHandler
        Public Event CargarEmpresaCompleted As CargarEmpresaCompletedEventHandler
        Public Event CreateUpdateEmpresaCompleted As CreateUpdateEmpresaCompletedEventHandler
        Public Event GetRetencionesAllCompleted As GetRetencionesAllCompletedEventHandler
        Public Event GetConfiguracionRetencionesAllCompleted As GetConfiguracionRetencionesAllCompletedEventHandler
        Public Event GetRetencionAllByCodigoCompleted As GetRetencionAllByCodigoCompletedEventHandler
        Public Event GetRetencionAllByTipoRetCompleted As GetRetencionAllByTipoRetCompletedEventHandler
        Public Event GetRetencionAllByCodClienteCompleted As GetRetencionAllByCodClienteCompletedEventHandler
        Public Event GetRetencionAllByCodProveedorCompleted As GetRetencionAllByCodProveedorCompletedEventHandler
        Public Event CrearUpdateRetencionesCompleted As CrearUpdateRetencionesCompletedEventHandler
        Public Event GetVericacionAsignasionCodRetencionCompleted As GetVericacionAsignasionCodRetencionCompletedEventHandler
        Public Event GetComprobantesRetencionPorReintegroCompleted As GetComprobantesRetencionPorReintegroCompletedEventHandler
        Public Event CrearSolicitudReintegroRetencionIVACompleted As CrearSolicitudReintegroRetencionIVACompletedEventHandler
        Public Event AnularSolicitudReintegroRetencionIVACompleted As AnularSolicitudReintegroRetencionIVACompletedEventHandler
        Public Event GetTipoContribuyentesAllCompleted As GetTipoContribuyentesAllCompletedEventHandler
        Public Event GetTipoContribuyenteByCodigoCompleted As GetTipoContribuyenteByCodigoCompletedEventHandler
        Public Event GetTipoContribuyenteAsignadoCompleted As GetTipoContribuyenteAsignadoCompletedEventHandler
        Public Event CreateUpdateTipoContribuyenteCompleted As CreateUpdateTipoContribuyenteCompletedEventHandler
        Public Event DeleteTipoContribuyenteCompleted As DeleteTipoContribuyenteCompletedEventHandler
        Public Event GetCajaSelectCorrelativosCompleted As GetCajaSelectCorrelativosCompletedEventHandler
        Public Event GetNextCajasNumberCompleted As GetNextCajasNumberCompletedEventHandler
        Public Event GetCajaSelectAllCompleted As GetCajaSelectAllCompletedEventHandler
        Public Event CreateUpdateCajaCompleted As CreateUpdateCajaCompletedEventHandler
        Public Event DeleteCajaCompleted As DeleteCajaCompletedEventHandler
        Public Event GetInfoCajaByCodigoCompleted As GetInfoCajaByCodigoCompletedEventHandler
        Public Event GetCajas_TotalesyEstatusCompleted As GetCajas_TotalesyEstatusCompletedEventHandler
        Public Event GetArqueoCaja_MovimientosCompleted As GetArqueoCaja_MovimientosCompletedEventHandler
        Public Event GetArqueoCaja_MovimientosNCCompleted As GetArqueoCaja_MovimientosNCCompletedEventHandler
        Public Event GetArqueoCaja_VueltosCompleted As GetArqueoCaja_VueltosCompletedEventHandler
        Public Event GetArqueoCaja_Vueltos_Efectivo_EOMCompleted As GetArqueoCaja_Vueltos_Efectivo_EOMCompletedEventHandler
        Public Event GetArqueoCaja_FondoDeCajaCompleted As GetArqueoCaja_FondoDeCajaCompletedEventHandler
        Public Event GetArqueoCaja_EgresosCompleted As GetArqueoCaja_EgresosCompletedEventHandler
        Public Event GetArqueoCaja_ReintegrosCompleted As GetArqueoCaja_ReintegrosCompletedEventHandler
        Public Event GetArqueoCaja_EgresosNCCompleted As GetArqueoCaja_EgresosNCCompletedEventHandler
        Public Event GetArqueoCaja_AnticiposGeneradosCompleted As GetArqueoCaja_AnticiposGeneradosCompletedEventHandler
        Public Event GetArqueoCaja_FacturaDeContadoCompleted As GetArqueoCaja_FacturaDeContadoCompletedEventHandler
        Public Event GetArqueoCaja_FacturaCreditoCompleted As GetArqueoCaja_FacturaCreditoCompletedEventHandler
        Public Event GetTotales_OMCompleted As GetTotales_OMCompletedEventHandler
        Public Event GetArqueoCaja_PaseBovedaCompleted As GetArqueoCaja_PaseBovedaCompletedEventHandler
        Public Event GetArqueoCaja_IGTFCompleted As GetArqueoCaja_IGTFCompletedEventHandler
        Public Event GetStructuraTablasCierreCompleted As GetStructuraTablasCierreCompletedEventHandler
        Public Event GetArqueoCaja_MontosporVendedorCompleted As GetArqueoCaja_MontosporVendedorCompletedEventHandler
        Public Event NORVALORCierreDeCaja_XCompleted As NORVALORCierreDeCaja_XCompletedEventHandler
        Public Event GetCierre_X_ReporteCompleted As GetCierre_X_ReporteCompletedEventHandler
        Public Event NORVALOR_ARQUEOCAJA_TURNO_Update_XCompleted As NORVALOR_ARQUEOCAJA_TURNO_Update_XCompletedEventHandler
        Public Event UpdateCorrelativoCorteXCompleted As UpdateCorrelativoCorteXCompletedEventHandler
        Public Event GetArqueosXSinEjecutarCompleted As GetArqueosXSinEjecutarCompletedEventHandler
        Public Event CreateUpdateAperturaCajaUserCompleted As CreateUpdateAperturaCajaUserCompletedEventHandler
        Public Event GetCierre_Z_MovimientosCajaCompleted As GetCierre_Z_MovimientosCajaCompletedEventHandler
        Public Event NORVALOR_CIERRE_Z_ArqueosXCompleted As NORVALOR_CIERRE_Z_ArqueosXCompletedEventHandler
        Public Event NORVALOR_CIERRE_Z_VerificaCantCierresXCompleted As NORVALOR_CIERRE_Z_VerificaCantCierresXCompletedEventHandler
        Public Event CreateCierreDeCajaZ_TransCompleted As CreateCierreDeCajaZ_TransCompletedEventHandler
        Public Event GetCierreCajaSelectCompleted As GetCierreCajaSelectCompletedEventHandler
        Public Event GetTotalFacturadoPorCajaCompleted As GetTotalFacturadoPorCajaCompletedEventHandler
        Public Event GetTotalVentaPorZCompleted As GetTotalVentaPorZCompletedEventHandler
        Public Event GetCierresSinEjecutarCompleted As GetCierresSinEjecutarCompletedEventHandler
        Public Event GetCorreoNotificacionCompleted As GetCorreoNotificacionCompletedEventHandler
        Public Event GetCorreoNotificacionAllCompleted As GetCorreoNotificacionAllCompletedEventHandler
        Public Event CreateUpdateParametrizacionNotificacionesEmailCompleted As CreateUpdateParametrizacionNotificacionesEmailCompletedEventHandler
        Public Event GetNumerosNotificacionSMSCompleted As GetNumerosNotificacionSMSCompletedEventHandler
        Public Event GetNumerosNotificacionSMSAllCompleted As GetNumerosNotificacionSMSAllCompletedEventHandler
        Public Event CreateUpdateParametrizacionNotificacionesSMSCompleted As CreateUpdateParametrizacionNotificacionesSMSCompletedEventHandler
        Public Event GetUsuariosSelectCompleted As GetUsuariosSelectCompletedEventHandler
        Public Event CreateUpdateUsuariosCompleted As CreateUpdateUsuariosCompletedEventHandler
        Public Event DeleteUsuariosCompleted As DeleteUsuariosCompletedEventHandler
        Public Event GetUsuariosAllCompleted As GetUsuariosAllCompletedEventHandler
        Public Event GetEncargadoSelectAllCompleted As GetEncargadoSelectAllCompletedEventHandler
        Public Event GetUsuariosAppMovilAllCompleted As GetUsuariosAppMovilAllCompletedEventHandler
        Public Event GetUsuariosAppMovilByCodigoCompleted As GetUsuariosAppMovilByCodigoCompletedEventHandler
        Public Event CreateUpdateUsuariosAppMovilCompleted As CreateUpdateUsuariosAppMovilCompletedEventHandler
        Public Event DeleteUsuariosAppMovilCompleted As DeleteUsuariosAppMovilCompletedEventHandler
        ''' <summary>
        ''' VB gives every event a hidden private backing field named after the event with Event
        ''' appended, so this one has LoginCompletedEvent and GetAlmacenSAPB1AllCompleted has
        ''' GetAlmacenSAPB1AllCompletedEvent. A new member with one of those names would clash with
        ''' the hidden field and fail to compile.
        ''' </summary>
        Public Event LoginCompleted As LoginCompletedEventHandler
        Public Event DataUserLoginCompleted As DataUserLoginCompletedEventHandler
        Public Event ValidaClaveCompleted As ValidaClaveCompletedEventHandler
        Public Event GetModulosSecurityCompleted As GetModulosSecurityCompletedEventHandler
        Public Event GetNivelUsuariosAllCompleted As GetNivelUsuariosAllCompletedEventHandler
        Public Event GetNivelUsuariosSelectCompleted As GetNivelUsuariosSelectCompletedEventHandler
        Public Event GetNivelUsuariosAsignadoCompleted As GetNivelUsuariosAsignadoCompletedEventHandler
        Public Event GetSystem_userlevelsCompleted As GetSystem_userlevelsCompletedEventHandler
        Public Event GetUserLevelsCompleted As GetUserLevelsCompletedEventHandler
        Public Event CreateUpdateNivelUsuariosCompleted As CreateUpdateNivelUsuariosCompletedEventHandler
        Public Event DeleteNivelUsuariosCompleted As DeleteNivelUsuariosCompletedEventHandler
        Public Event HasAccessFRONTCompleted As HasAccessFRONTCompletedEventHandler
        Public Event GetUserSecurityFrontCompleted As GetUserSecurityFrontCompletedEventHandler
        Public Event GetUserLevelBoolFRONTCompleted As GetUserLevelBoolFRONTCompletedEventHandler
        Public Event SaveUserSecurityFRONTCompleted As SaveUserSecurityFRONTCompletedEventHandler
        Public Event HasAccessCompleted As HasAccessCompletedEventHandler
        Public Event GetUserSecurityBackOfficeCompleted As GetUserSecurityBackOfficeCompletedEventHandler
        ''' <summary>
        ''' In reflection the declared casing is exact.
        ''' Type.GetEvent("GetUserLevelBoolBackOfficeCompleted") returns Nothing unless
        ''' BindingFlags.IgnoreCase is supplied, even though VB source accepts that casing.
        ''' </summary>
        Public Event GetUserlevelboolBackOfficeCompleted As GetUserlevelboolBackOfficeCompletedEventHandler
        Public Event SaveUserSecurityBACKOFFICECompleted As SaveUserSecurityBACKOFFICECompletedEventHandler
        Public Event HasAccessAppMovilCompleted As HasAccessAppMovilCompletedEventHandler
        Public Event GetUserSecurityAppMovilCompleted As GetUserSecurityAppMovilCompletedEventHandler
        Public Event GetUserLevelBoolAppMovilCompleted As GetUserLevelBoolAppMovilCompletedEventHandler
        Public Event SaveUserSecurityAppMovilCompleted As SaveUserSecurityAppMovilCompletedEventHandler
        Public Event GetDatosSucursalCompleted As GetDatosSucursalCompletedEventHandler
        Public Event GetSucursalesDestinoCompleted As GetSucursalesDestinoCompletedEventHandler
        Public Event GetSucursalesAlmacenCompleted As GetSucursalesAlmacenCompletedEventHandler
        Public Event GetCodSucursalEmpresaCompleted As GetCodSucursalEmpresaCompletedEventHandler
        Public Event GetDatosEmpresaSucursalCompleted As GetDatosEmpresaSucursalCompletedEventHandler
        Public Event GetCodSucursalCompleted As GetCodSucursalCompletedEventHandler
        Public Event GetSucursalByCodCompleted As GetSucursalByCodCompletedEventHandler
        Public Event GetSucursalOrigenNumberCompleted As GetSucursalOrigenNumberCompletedEventHandler
        ''' <summary>
        ''' Last event, paired with GetSucursalesAllOperationCompleted, the last field.
        ''' </summary>
        Public Event GetSucursalesAllCompleted As GetSucursalesAllCompletedEventHandler

    End Class

End Namespace
