Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPR3
    
    Partial Public Class SAPR3WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event GetImmpuestosSAPR3Completed As GetImmpuestosSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarImpuestosSAPR3Completed As SincronizarImpuestosSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetListaPrecioSAPR3Completed As GetListaPrecioSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarListaPrecioSAPR3Completed As SincronizarListaPrecioSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetVendedoresSAPR3Completed As GetVendedoresSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarVendedorSAPR3Completed As SincronizarVendedorSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetPlanCuentaSAPR3Completed As GetPlanCuentaSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarPlandeCuentaSAPR3Completed As SincronizarPlandeCuentaSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetMonedasSAPR3Completed As GetMonedasSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarMonedasSAPR3Completed As SincronizarMonedasSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetRetencionesSAPR3Completed As GetRetencionesSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarRetencionesSAPR3Completed As SincronizarRetencionesSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetArticulosSAPR3Completed As GetArticulosSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarArticulosSAPR3Completed As SincronizarArticulosSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetExistenciaSAPR3Completed As GetExistenciaSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarExistenciaSAPR3Completed As SincronizarExistenciaSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarExistenciaUbicacionesSAPR3Completed As SincronizarExistenciaUbicacionesSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarExistenciaLotesSAPR3Completed As SincronizarExistenciaLotesSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetPrecioSAPR3Completed As GetPrecioSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarPreciosSAPR3Completed As SincronizarPreciosSAPR3CompletedEventHandler
        
    End Class
    
End Namespace
