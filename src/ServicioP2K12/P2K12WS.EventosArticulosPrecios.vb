Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K12
    
    Partial Public Class P2K12WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event ProfitGetCuentasBancos2K12Completed As ProfitGetCuentasBancos2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitSincronizarCuentasBancos2K12Completed As ProfitSincronizarCuentasBancos2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitGetMonedas2K12Completed As ProfitGetMonedas2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitSincronizarMonedas2K12Completed As ProfitSincronizarMonedas2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitGetVendedores2K12Completed As ProfitGetVendedores2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitSincronizarVendedor2K12Completed As ProfitSincronizarVendedor2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitGetArticulosAll2K12Completed As ProfitGetArticulosAll2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitGetArticulosAll2K12TransaccionalCompleted As ProfitGetArticulosAll2K12TransaccionalCompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitSincronizarArticulos2K12Completed As ProfitSincronizarArticulos2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitSincronizarUnidadesConsolidadoCompleted As ProfitSincronizarUnidadesConsolidadoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCategoriasCostoProfitCompleted As GetCategoriasCostoProfitCompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitGetExistenciaByAlmacen2K12Completed As ProfitGetExistenciaByAlmacen2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitSincronizarExistencias2K12Completed As ProfitSincronizarExistencias2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitGetPrecios2K12Completed As ProfitGetPrecios2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitGetPrecios2K12TransaccionalCompleted As ProfitGetPrecios2K12TransaccionalCompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitSincronizarPrecios2K12Completed As ProfitSincronizarPrecios2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitGetListaPreciosAll2K12Completed As ProfitGetListaPreciosAll2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitSincronizarListaPrecioAll2k12Completed As ProfitSincronizarListaPrecioAll2k12CompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitGetImpuestos2K12Completed As ProfitGetImpuestos2K12CompletedEventHandler
        
    End Class
    
End Namespace
