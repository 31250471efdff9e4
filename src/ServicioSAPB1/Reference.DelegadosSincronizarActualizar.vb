' Declares one event-handler delegate per remote operation of the ServicioSAPB1 service client.
' Each delegate is later bound, by matching names, to an XxxCompleted event and its
' XxxCompletedEventArgs class. All delegates share one shape: a sender typed as Object and a
' second argument typed as that operation's own completion-args class. Nothing here holds state or
' runs logic, so declaration order has no effect at run time. The declarations are sorted
' alphabetically, with the Get, Sincronizar and Update families following one another.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPB1
    
    ''' <summary>
    ''' Starts the Get family. A handler for this delegate must take (Object,
    ''' GetItemCodeByCodeBarPOSCompletedEventArgs); the args class is named by the delegate's prefix
    ''' plus "CompletedEventArgs", and every delegate below follows that rule. If a handler is
    ''' attached to the event of a different operation, the args types will not match and the
    ''' AddressOf binding fails to compile.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetItemCodeByCodeBarPOSCompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCodeByCodeBarPOSCompletedEventArgs)
    
    ''' <summary>
    ''' Begins a run of "_Individual" and "_Individual_Fiscal" pairs (anticipo, cobro, facturas HDR,
    ''' notas crédito). Each member of a pair has its own args class, so a single method cannot
    ''' handle both events unless its second parameter is a type both args classes convert to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListaAnticipoPorEnviarSAPB1_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetListaAnticipoPorEnviarSAPB1_IndividualCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListaCobroPorEnviarSAPB1_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetListaCobroPorEnviarSAPB1_IndividualCompletedEventArgs)
    
    ''' <summary>
    ''' The Fiscal variant of the cobro pair; its handler receives
    ''' GetListaCobroPorEnviarSAPB1_Individual_FiscalCompletedEventArgs, not the non-Fiscal args
    ''' declared just above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListaCobroPorEnviarSAPB1_Individual_FiscalCompletedEventHandler(ByVal sender As Object, ByVal e As GetListaCobroPorEnviarSAPB1_Individual_FiscalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListaFacturasHDRPorEnviarSAPB1_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetListaFacturasHDRPorEnviarSAPB1_IndividualCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalCompletedEventHandler(ByVal sender As Object, ByVal e As GetListaFacturasHDRPorEnviarSAPB1_Individual_FiscalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListaNotasCreditoPorEnviarSAPB1_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetListaNotasCreditoPorEnviarSAPB1_IndividualCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalCompletedEventHandler(ByVal sender As Object, ByVal e As GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalCompletedEventArgs)
    
    ''' <summary>
    ''' Begins the GetListado* run. Several of these come as a header and line pair (for example,
    ''' cobros with and without LINE, and facturas with and without Line). Each one completes
    ''' separately, so a caller that needs both must handle two events.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListaPreciosSAPAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetListaPreciosSAPAllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoAjustesByCodigoPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoAjustesByCodigoPorEnviarSAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoCobrosPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoCobrosPorEnviarSAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoCobrosPorEnviarSAPLINECompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoCobrosPorEnviarSAPLINECompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoDeAjustesPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoDeAjustesPorEnviarSAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoFacturasPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoFacturasPorEnviarSAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoFacturasPorEnviarSAPLineCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoFacturasPorEnviarSAPLineCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoMermasDetallesCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoMermasDetallesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoNotasCreditoPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoNotasCreditoPorEnviarSAPCompletedEventArgs)
    
    ''' <summary>
    ''' Paired with GetListadoNotasCreditoPorEnviarSAP above. The shorter "Notas" prefix in this
    ''' name is the one its args class uses, so references must use it exactly as written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoNotasPorEnviarSAPLineCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoNotasPorEnviarSAPLineCompletedEventArgs)
    
    ''' <summary>
    ''' Four vueltos delegates follow: with or without ByCodigo, and each with or without
    ''' _Individual. Each has its own args class, and the four are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoVueltosByCodigoPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoVueltosByCodigoPorEnviarSAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoVueltosByCodigoPorEnviarSAP_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoVueltosByCodigoPorEnviarSAP_IndividualCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoVueltosPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoVueltosPorEnviarSAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoVueltosPorEnviarSAP_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoVueltosPorEnviarSAP_IndividualCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListasPrecioBuscadorSelectorCompletedEventHandler(ByVal sender As Object, ByVal e As GetListasPrecioBuscadorSelectorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetMermasPorEnviarASAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetMermasPorEnviarASAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetMonedasSAPAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetMonedasSAPAllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetMotivosAjustesCostosCompletedEventHandler(ByVal sender As Object, ByVal e As GetMotivosAjustesCostosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNCPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetNCPIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNDPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetNDPIntegradorCompletedEventArgs)
    
    ''' <summary>
    ''' Starts the nota crédito and nota débito family, split by cliente and proveedor and by suffix
    ''' (Auditoria, Integrador, SAPB1, PorCompraGenerico, PorCompraIntegrador, SapSucursal). Each
    ''' suffix is a separate operation with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaCreditoClienteAuditoriaIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaCreditoClienteAuditoriaIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaCreditoClienteIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaCreditoClienteIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaCreditoClienteSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaCreditoClienteSAPB1CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaCreditoProveedorAuditoriaIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaCreditoProveedorAuditoriaIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaCreditoProveedorSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaCreditoProveedorSAPB1CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaDebitoClienteIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaDebitoClienteIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaDebitoClientePorCompraGenericoCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaDebitoClientePorCompraGenericoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaDebitoClientePorCompraIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaDebitoClientePorCompraIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaDebitoClienteSapSucursalCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaDebitoClienteSapSucursalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaDebitoProveedorPorCompraGenericoCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaDebitoProveedorPorCompraGenericoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaDebitoProveedorPorCompraIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaDebitoProveedorPorCompraIntegradorCompletedEventArgs)
    
    ''' <summary>
    ''' The trailing "1" is part of the name, and the args class name also ends in "1". The delegate
    ''' without it does not appear in this namespace, so references must keep the digit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaDebitoProveedorSapSucursal1CompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaDebitoProveedorSapSucursal1CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetParametrizacionSelectAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetParametrizacionSelectAllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetPlandeCuentasSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As GetPlandeCuentasSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetPreciosArticulosSAPAllNewCompletedEventHandler(ByVal sender As Object, ByVal e As GetPreciosArticulosSAPAllNewCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetPreciosArticulosSAPB1integradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetPreciosArticulosSAPB1integradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetRetencionesSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetRetencionesSAPB1CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSalidaInventarioIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetSalidaInventarioIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSalidasInventarioIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetSalidasInventarioIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSalidasInventarioSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetSalidasInventarioSAPB1CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSerialesSAPB1CompletedEventHandler(ByVal sender As Object, ByVal e As GetSerialesSAPB1CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSerialesSAPSucursalByDocumentoIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetSerialesSAPSucursalByDocumentoIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSerialesSAPSucursalIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetSerialesSAPSucursalIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSeriesSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As GetSeriesSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSucursalesSAPAll1CompletedEventHandler(ByVal sender As Object, ByVal e As GetSucursalesSAPAll1CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSucursalesSAPAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetSucursalesSAPAllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTransferenciaIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As GetTransferenciaIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTransferenciaRestaOrigenCompletedEventHandler(ByVal sender As Object, ByVal e As GetTransferenciaRestaOrigenCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTransferenciaRestaOrigenTodosCompletedEventHandler(ByVal sender As Object, ByVal e As GetTransferenciaRestaOrigenTodosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTransferenciaSumaOrigenCompletedEventHandler(ByVal sender As Object, ByVal e As GetTransferenciaSumaOrigenCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTransferenciaSumaOrigenTodosCompletedEventHandler(ByVal sender As Object, ByVal e As GetTransferenciaSumaOrigenTodosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetURLEntregaSucursalCompletedEventHandler(ByVal sender As Object, ByVal e As GetURLEntregaSucursalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetURLSucursalDocumentoCompletedEventHandler(ByVal sender As Object, ByVal e As GetURLSucursalDocumentoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetVendedorSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetVendedorSAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetVerificaDocumentoCompletedEventHandler(ByVal sender As Object, ByVal e As GetVerificaDocumentoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetVerificaDocumentosCompletosPorEnviarASAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetVerificaDocumentosCompletosPorEnviarASAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarAlmacenSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarAlmacenSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarArticulosSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarArticulosSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarArticulosSAPB1AllIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarArticulosSAPB1AllIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarArticulosSAPB1IntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarArticulosSAPB1IntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarAuditoriaSerialesSAPB1ByDocCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarAuditoriaSerialesSAPB1ByDocCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarAuditoriaStockTransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarAuditoriaStockTransaccionalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarBancosSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarBancosSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarBarrasSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarBarrasSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarBarrasSAPB1AllIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarBarrasSAPB1AllIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarCondicionesDePagoSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarCondicionesDePagoSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarEntradaMercanciaSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarEntradaMercanciaSAPB1AllCompletedEventArgs)
    
    ''' <summary>
    ''' The name is spelled "Entraga", and its args class uses the same spelling; references and
    ''' searches must use it as written for the binding to resolve.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarEntragaTransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarEntragaTransaccionalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarExistenciaSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarExistenciaSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarGrupoArticulosAjustesSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarGrupoArticulosAjustesSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarImpuestosSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarImpuestosSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarListaPrecioSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarListaPrecioSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarMonedasSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarMonedasSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarMotivosAjustesSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarMotivosAjustesSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarPlandeCuentaSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarPlandeCuentaSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarPreciosArticulosSAPB1AllNewCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarPreciosArticulosSAPB1AllNewCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarPreciosArticulosSAPB1AllPorConfirmacionCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarPreciosArticulosSAPB1AllPorConfirmacionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarRetencionesSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarRetencionesSAPB1AllCompletedEventArgs)
    
    ''' <summary>
    ''' Three seriales delegates (SAPB1All, SAPB1Integrador and Transaccional) follow one another;
    ''' each is its own operation with its own args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarSerialesSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarSerialesSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarSerialesSAPB1IntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarSerialesSAPB1IntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarSerialesTransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarSerialesTransaccionalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarSeriesSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarSeriesSAPB1AllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarVendedorSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarVendedorSAPB1AllCompletedEventArgs)
    
    ''' <summary>
    ''' Starts the Update family, which runs to the end of the namespace. The delegate signature
    ''' stays the same, with args named UpdateXxxCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateAjustesEnviadoASAPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAjustesEnviadoASAPIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateAnticipoEnviadoASAPB1Integrador_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAnticipoEnviadoASAPB1Integrador_IndividualCompletedEventArgs)
    
    ''' <summary>
    ''' The two arqueo-caja-egreso delegates differ only by "Anulado" and pair with separate args
    ''' classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateArqueoCajaEgresoAnuladoEnviadoSAPCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateArqueoCajaEgresoAnuladoEnviadoSAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateArqueoCajaEgresoEnviadoSAPCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateArqueoCajaEgresoEnviadoSAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateBarCodeSapArticuloIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateBarCodeSapArticuloIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateBarraArticulosBloqueadosCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateBarraArticulosBloqueadosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateBloquearArticuloEliminadoSAPB1IntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateBloquearArticuloEliminadoSAPB1IntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateCobroEnviadoASAPB1Integrador_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCobroEnviadoASAPB1Integrador_IndividualCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateCobroEnviadoASAPCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCobroEnviadoASAPCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateComprobanteRetencionIVAEnviadoASAPCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateComprobanteRetencionIVAEnviadoASAPCompletedEventArgs)
    
    ''' <summary>
    ''' The name contains "IGTF_Factura", with the underscore; the args class must use that exact
    ''' spelling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateDocEntryIGTF_FacturaCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateDocEntryIGTF_FacturaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateFacturaEnviadoASAPB1Integrador_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoASAPB1Integrador_IndividualCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateFacturaEnviadoASAPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoASAPIntegradorCompletedEventArgs)
    
    ''' <summary>
    ''' Four UpdateLogError delegates (Anticipo, Cobro, Fact and NC) follow one another; each binds
    ''' to its own args class, so one shared handler needs a parameter type all four convert to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateLogErrorAnticipoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorAnticipoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateLogErrorCobroCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorCobroCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateLogErrorFactCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorFactCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateLogErrorNCCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateLogErrorNCCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateMermaEnviadoaSAPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateMermaEnviadoaSAPIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateNotasEnviadoASAPB1Integrador_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNotasEnviadoASAPB1Integrador_IndividualCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNotasEnviadoASAPB1Integrador_Individual_FiscalCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateNotasEnviadoASAPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNotasEnviadoASAPIntegradorCompletedEventArgs)
    
    ''' <summary>
    ''' The only Update delegate here keyed on "PorEnviarSAPLine"; its args class carries the same
    ''' long name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateVueltosEnviadoASAPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateVueltosEnviadoASAPIntegradorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateVueltosEnviadoASAPIntegrador_IndividualCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateVueltosEnviadoASAPIntegrador_IndividualCompletedEventArgs)
    
End Namespace
