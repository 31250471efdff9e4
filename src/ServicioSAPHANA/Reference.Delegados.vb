Option Strict Off
Option Explicit On

Namespace ServicioSAPHANA
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CrearContabilizacionDeStockSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As CrearContabilizacionDeStockSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CrearEntradaMercanciaPorInventarioPOSCompletedEventHandler(ByVal sender As Object, ByVal e As CrearEntradaMercanciaPorInventarioPOSCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub CrearSalidaDeInventarioSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As CrearSalidaDeInventarioSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub DeleteBarCodeSapArticuloIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteBarCodeSapArticuloIntegradorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetAlmacenSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetAlmacenSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetArticuloConsultaEntradaASAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetArticuloConsultaEntradaASAPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetArticulosFacturasPorEnviarSAPLineCompletedEventHandler(ByVal sender As Object, ByVal e As GetArticulosFacturasPorEnviarSAPLineCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetArticulosSAPAllHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetArticulosSAPAllHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetBancosSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetBancosSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetCodBarrasSAPHANAArticuloCompletedEventHandler(ByVal sender As Object, ByVal e As GetCodBarrasSAPHANAArticuloCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetCodBarrasSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetCodBarrasSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetContabilizacionIntegradorTodosHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetContabilizacionIntegradorTodosHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetContabilizacionStockTransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As GetContabilizacionStockTransaccionalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetCorreoNotificacionCompletedEventHandler(ByVal sender As Object, ByVal e As GetCorreoNotificacionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetDevolucionesCompraSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetDevolucionesCompraSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetEntradasPorCompraSAPB1HANACompletedEventHandler(ByVal sender As Object, ByVal e As GetEntradasPorCompraSAPB1HANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetEntradasPorInventarioSAPFechaCompletedEventHandler(ByVal sender As Object, ByVal e As GetEntradasPorInventarioSAPFechaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetEntradasPorInventraioSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetEntradasPorInventraioSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetExistenciaSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturaProveedorPorCompraIntegradorAllHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturaProveedorPorCompraIntegradorAllHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetImpuestosSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetImpuestosSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetItemCodeByCodeBarHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetItemCodeByCodeBarHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListaPreciosSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetListaPreciosSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoCobrosPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoCobrosPorEnviarSAPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoCobrosPorEnviarSAPLINECompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoCobrosPorEnviarSAPLINECompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoFacturasPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoFacturasPorEnviarSAPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoFacturasPorEnviarSAPLineCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoFacturasPorEnviarSAPLineCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoNotasCreditoPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoNotasCreditoPorEnviarSAPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoNotasPorEnviarSAPLineCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoNotasPorEnviarSAPLineCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoVueltosByCodigoPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoVueltosByCodigoPorEnviarSAPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoVueltosPorEnviarSAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoVueltosPorEnviarSAPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetMonedasSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetMonedasSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaCreditoProveedorSAPB1HANACompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaCreditoProveedorSAPB1HANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNotaDebitoProveedorPorCompraIntegradorHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetNotaDebitoProveedorPorCompraIntegradorHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetParametrizacionSelectAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetParametrizacionSelectAllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetPlandeCuentasSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetPlandeCuentasSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetPreciosArticulosSAPAllNewHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetPreciosArticulosSAPAllNewHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetRetencionesSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetRetencionesSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSalidasInventarioSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetSalidasInventarioSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSalidasInventarioSAPHANAFechaCompletedEventHandler(ByVal sender As Object, ByVal e As GetSalidasInventarioSAPHANAFechaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSeriesSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetSeriesSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTransferenciaRestaOrigenTodosHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetTransferenciaRestaOrigenTodosHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTransferenciaSumaOrigenTodosHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetTransferenciaSumaOrigenTodosHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetVendedorSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As GetVendedorSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetVerificaDocumentosCompletosPorEnviarASAPCompletedEventHandler(ByVal sender As Object, ByVal e As GetVerificaDocumentosCompletosPorEnviarASAPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarAlmacenSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarAlmacenSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarArticulosSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarArticulosSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarArticulosSAPB1AllPreciosCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarArticulosSAPB1AllPreciosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarBancosSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarBancosSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarBarrasSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarBarrasSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarBarrasSAPB1AllIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarBarrasSAPB1AllIntegradorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarEntradaMercanciaINVSAPHANACompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarEntradaMercanciaINVSAPHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarEntradaMercanciaSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarEntradaMercanciaSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarExistenciaSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarExistenciaSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarImpuestosSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarImpuestosSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarListaPrecioSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarListaPrecioSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarMonedasSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarMonedasSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarPlandeCuentaSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarPlandeCuentaSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarPreciosArticulosSAPB1AllNewCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarPreciosArticulosSAPB1AllNewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarRetencionesSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarRetencionesSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarSalidaMercanciaHANACompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarSalidaMercanciaHANACompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarSeriesSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarSeriesSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarVendedorSAPB1AllCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarVendedorSAPB1AllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateBarCodeSapArticuloIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateBarCodeSapArticuloIntegradorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateBarraArticulosBloqueadosCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateBarraArticulosBloqueadosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateCobroEnviadoASAPCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCobroEnviadoASAPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateFacturaEnviadoASAPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoASAPIntegradorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateNotasEnviadoASAPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNotasEnviadoASAPIntegradorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UpdateVueltosEnviadoASAPIntegradorCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateVueltosEnviadoASAPIntegradorCompletedEventArgs)
    
End Namespace
