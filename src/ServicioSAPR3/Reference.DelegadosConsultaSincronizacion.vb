Option Strict Off
Option Explicit On

Namespace ServicioSAPR3
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub Enviar_ZINVOICECompletedEventHandler(ByVal sender As Object, ByVal e As Enviar_ZINVOICECompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub Enviar_ZIN_PAGOSCompletedEventHandler(ByVal sender As Object, ByVal e As Enviar_ZIN_PAGOSCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetAlmacenesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetAlmacenesSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetArticulosSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetArticulosSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetBancosSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetBancosSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetCOBROSHDRAIntegrarSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetCOBROSHDRAIntegrarSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetCodBarrasSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetCodBarrasSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetCorreoNotificacionCompletedEventHandler(ByVal sender As Object, ByVal e As GetCorreoNotificacionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetCuentaIGTFCompletedEventHandler(ByVal sender As Object, ByVal e As GetCuentaIGTFCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetExistenciaSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetExistenciaSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFacturasHDRAIntegrarSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetFacturasHDRAIntegrarSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetFormaPagoNC_EnFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As GetFormaPagoNC_EnFacturaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetImmpuestosSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetImmpuestosSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListaPrecioSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetListaPrecioSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoCobrosPorIntegrarSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoCobrosPorIntegrarSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoFacturasPorIntegrarSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoFacturasPorIntegrarSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetListadoNotasCreditoPorIntegrarSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetListadoNotasCreditoPorIntegrarSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetMonedasSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetMonedasSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetNOTASCREDITOHDRAIntegrarSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetNOTASCREDITOHDRAIntegrarSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetParametrizacionSelectAllCompletedEventHandler(ByVal sender As Object, ByVal e As GetParametrizacionSelectAllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetPlanCuentaSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetPlanCuentaSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetPrecioSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetPrecioSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetRetencionesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetRetencionesSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetSerialesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetSerialesSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetTasaCambioSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetTasaCambioSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetUbicacionesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetUbicacionesSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetUnidadesMedidaVentaSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetUnidadesMedidaVentaSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub GetVendedoresSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As GetVendedoresSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub Insert_ZSD_CLIENTET_T_MaxDbSAPCompletedEventHandler(ByVal sender As Object, ByVal e As Insert_ZSD_CLIENTET_T_MaxDbSAPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarAlmacenSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarAlmacenSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarArticulosSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarArticulosSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarAuditoriaSerialesSAPR3ByDocCompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarAuditoriaSerialesSAPR3ByDocCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarBancosSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarBancosSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarBarrasSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarBarrasSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarExistenciaLotesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarExistenciaLotesSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarExistenciaSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarExistenciaSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarExistenciaUbicacionesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarExistenciaUbicacionesSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarImpuestosSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarImpuestosSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarListaPrecioSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarListaPrecioSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarMonedasSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarMonedasSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarPlandeCuentaSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarPlandeCuentaSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarPreciosSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarPreciosSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarRetencionesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarRetencionesSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarSerialesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarSerialesSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarTasaCambioSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarTasaCambioSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarUbicacionesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarUbicacionesSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarUnidadesMedidaVentaSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarUnidadesMedidaVentaSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SincronizarVendedorSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As SincronizarVendedorSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub TransAccionalSincronizarArticulosSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As TransAccionalSincronizarArticulosSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub TransAccionalSincronizarBarrasSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As TransAccionalSincronizarBarrasSAPR3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub TransAccionalSincronizarExistenciasSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As TransAccionalSincronizarExistenciasSAPR3CompletedEventArgs)
    
End Namespace
