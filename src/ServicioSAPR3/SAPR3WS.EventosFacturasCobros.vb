Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPR3
    
    Partial Public Class SAPR3WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event GetCodBarrasSAPR3Completed As GetCodBarrasSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarBarrasSAPR3Completed As SincronizarBarrasSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetSerialesSAPR3Completed As GetSerialesSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarSerialesSAPR3Completed As SincronizarSerialesSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarAuditoriaSerialesSAPR3ByDocCompleted As SincronizarAuditoriaSerialesSAPR3ByDocCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUnidadesMedidaVentaSAPR3Completed As GetUnidadesMedidaVentaSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarUnidadesMedidaVentaSAPR3Completed As SincronizarUnidadesMedidaVentaSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetUbicacionesSAPR3Completed As GetUbicacionesSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarUbicacionesSAPR3Completed As SincronizarUbicacionesSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event Insert_ZSD_CLIENTET_T_MaxDbSAPCompleted As Insert_ZSD_CLIENTET_T_MaxDbSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetFacturasHDRAIntegrarSAPR3Completed As GetFacturasHDRAIntegrarSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoFacturasPorIntegrarSAPR3Completed As GetListadoFacturasPorIntegrarSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetFormaPagoNC_EnFacturaCompleted As GetFormaPagoNC_EnFacturaCompletedEventHandler
        
        '''<remarks/>
        Public Event Enviar_ZINVOICECompleted As Enviar_ZINVOICECompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFacturaEnviadoASAPR3Completed As UpdateFacturaEnviadoASAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetCOBROSHDRAIntegrarSAPR3Completed As GetCOBROSHDRAIntegrarSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoCobrosPorIntegrarSAPR3Completed As GetListadoCobrosPorIntegrarSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetCuentaIGTFCompleted As GetCuentaIGTFCompletedEventHandler
        
    End Class
    
End Namespace
