Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K12
    
    Partial Public Class P2K12WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event GetTablasFacturasByCodigoConsolidadoProfit2K12Completed As GetTablasFacturasByCodigoConsolidadoProfit2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFacturaEnviadoASAPConsolidadoProfitCompleted As UpdateFacturaEnviadoASAPConsolidadoProfitCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLogErrorIntegradorCompleted As UpdateLogErrorIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitIntegrarFactura2K12Completed As ProfitIntegrarFactura2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event GetTablaCobrosHDRConsolidadoProfitCompleted As GetTablaCobrosHDRConsolidadoProfitCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTablaCobrosByCodigoConsolidadoProfit2K12Completed As GetTablaCobrosByCodigoConsolidadoProfit2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event GetTablasReciboCobroByNroCobroConsolidadoCompleted As GetTablasReciboCobroByNroCobroConsolidadoCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateCobroEnviadoASAPConsolidadoProfitCompleted As UpdateCobroEnviadoASAPConsolidadoProfitCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLogErrorIntegradorCobroCompleted As UpdateLogErrorIntegradorCobroCompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitIntegrarCobro2K12Completed As ProfitIntegrarCobro2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event GetNCHDRConsolidadoProfitCompleted As GetNCHDRConsolidadoProfitCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNCHDRConsolidadoProfitFiscalCompleted As GetNCHDRConsolidadoProfitFiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTablasNCreditoByCodigoConsolidadoProfit2K12Completed As GetTablasNCreditoByCodigoConsolidadoProfit2K12CompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateNCEnviadoASAPConsolidadoProfitCompleted As UpdateNCEnviadoASAPConsolidadoProfitCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateNCEnviadoASAPConsolidadoProfitFiscalCompleted As UpdateNCEnviadoASAPConsolidadoProfitFiscalCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateLogErrorIntegradorNCCompleted As UpdateLogErrorIntegradorNCCompletedEventHandler
        
        '''<remarks/>
        Public Event ProfitIntegrarNotaCredito2K12Completed As ProfitIntegrarNotaCredito2K12CompletedEventHandler
        
    End Class
    
End Namespace
