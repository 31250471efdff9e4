Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Event GuardarAccesoWalletCompleted As GuardarAccesoWalletCompletedEventHandler
        
        Public Event GetAccesosUsuarioWalletCompleted As GetAccesosUsuarioWalletCompletedEventHandler
        
        Public Event GetNextCampaniaDonacionNumberCompleted As GetNextCampaniaDonacionNumberCompletedEventHandler
        
        Public Event GetCampaniasDonacionesAllCompleted As GetCampaniasDonacionesAllCompletedEventHandler
        
        Public Event GetCampaniasDonacionesActivasSelectAllCompleted As GetCampaniasDonacionesActivasSelectAllCompletedEventHandler
        
        Public Event GetCampaniaDonacionSelectByCodigoCompleted As GetCampaniaDonacionSelectByCodigoCompletedEventHandler
        
        Public Event CreateUpdateCampaniaDonacionCompleted As CreateUpdateCampaniaDonacionCompletedEventHandler
        
        Public Event GetBuscarSaldoDisponibleCompleted As GetBuscarSaldoDisponibleCompletedEventHandler
        
        Public Event CreateUpdateSaldoDisponibleRestaCompleted As CreateUpdateSaldoDisponibleRestaCompletedEventHandler
        
        Public Event CreateUpdateSaldoDisponibleSumaCompleted As CreateUpdateSaldoDisponibleSumaCompletedEventHandler
        
        Public Event CreateUpdateSaldoDisponibleCompleted As CreateUpdateSaldoDisponibleCompletedEventHandler
        
        Public Event CreateUpdate_AuditoriaBovedaCompleted As CreateUpdate_AuditoriaBovedaCompletedEventHandler
        
        Public Event GetCajaOperativaAllCompleted As GetCajaOperativaAllCompletedEventHandler
        
        Public Event GetAperturaCajaOperativaEgresoAllCompleted As GetAperturaCajaOperativaEgresoAllCompletedEventHandler
        
        Public Event GetCajaOperativaSelectCompleted As GetCajaOperativaSelectCompletedEventHandler
        
        Public Event GetCajaOperativaSelectPrincipalyAbiertasCompleted As GetCajaOperativaSelectPrincipalyAbiertasCompletedEventHandler
        
        Public Event GetCajaOperativaLineCompactaHijaCompleted As GetCajaOperativaLineCompactaHijaCompletedEventHandler
        
        Public Event GetAperturaCajaOperativaEgresoSelectCompleted As GetAperturaCajaOperativaEgresoSelectCompletedEventHandler
        
        Public Event GetCajaOperativaSelectAll1Completed As GetCajaOperativaSelectAll1CompletedEventHandler
    End Class
    
End Namespace
