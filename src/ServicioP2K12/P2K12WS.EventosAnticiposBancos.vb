' Declares completion events for the SOAP client proxy P2K12WS, one named after each remote
' operation, from invoice and dispatch-note queries through advances to warehouse, bank, cash-box
' and card lookups and synchronizations. Option Strict Off permits late binding and implicit
' narrowing in this file.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K12
    
    Partial Public Class P2K12WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each event's signature is fixed by its matching handler delegate type. A VB event keeps
        ''' only its list of subscribers, so RaiseEvent with no handler attached does nothing.
        ''' </summary>
        Public Event GetFacturasPorEnviarDespachoERPCompleted As GetFacturasPorEnviarDespachoERPCompletedEventHandler
        
        Public Event GetDatosFacturaProfitCompleted As GetDatosFacturaProfitCompletedEventHandler
        
        Public Event GetFacturaSerialConsolidadoCompleted As GetFacturaSerialConsolidadoCompletedEventHandler
        
        Public Event UpdateFacturaDespachoEnviadoProfitCompleted As UpdateFacturaDespachoEnviadoProfitCompletedEventHandler
        
        Public Event ProfitIntegrarNotaDespacho2K12Completed As ProfitIntegrarNotaDespacho2K12CompletedEventHandler
        
        Public Event GetAnticiposHDRConsolidadoCompleted As GetAnticiposHDRConsolidadoCompletedEventHandler
        
        ''' <summary>
        ''' Subscriptions belong to one proxy instance, so a handler added with AddHandler on one
        ''' P2K12WS object hears nothing raised by another.
        ''' </summary>
        Public Event UpdateAnticipoEnviadoProfitCompleted As UpdateAnticipoEnviadoProfitCompletedEventHandler
        
        Public Event GetAnticiposSelectRowConsolidadoCompleted As GetAnticiposSelectRowConsolidadoCompletedEventHandler
        
        Public Event UpdateLogErrorIntegradorAnticipoCompleted As UpdateLogErrorIntegradorAnticipoCompletedEventHandler
        
        Public Event ProfitIntegrarAdelanto2K12Completed As ProfitIntegrarAdelanto2K12CompletedEventHandler
        
        Public Event ProfitGetAlmacenes2K12Completed As ProfitGetAlmacenes2K12CompletedEventHandler
        
        ''' <summary>
        ''' Get and Sincronizar events come in pairs for each entity, but each is a separate event
        ''' with its own subscribers.
        ''' </summary>
        Public Event ProfitSincronizarAlmacen2K12Completed As ProfitSincronizarAlmacen2K12CompletedEventHandler
        
        Public Event ProfitGetBancos2K12Completed As ProfitGetBancos2K12CompletedEventHandler
        
        Public Event ProfitSincronizarBancos2K12Completed As ProfitSincronizarBancos2K12CompletedEventHandler
        
        Public Event ProfitGetCajas2K12Completed As ProfitGetCajas2K12CompletedEventHandler
        
        Public Event ProfitSincronizarCajas2K12Completed As ProfitSincronizarCajas2K12CompletedEventHandler
        
        Public Event ProfitGetTarjetas2K12Completed As ProfitGetTarjetas2K12CompletedEventHandler
        
        Public Event ProfitSincronizarTarjetas2K12Completed As ProfitSincronizarTarjetas2K12CompletedEventHandler
        
        ''' <summary>
        ''' ProfitGetDatosTarjeta2K12Completed has no Sincronizar counterpart among these
        ''' declarations.
        ''' </summary>
        Public Event ProfitGetDatosTarjeta2K12Completed As ProfitGetDatosTarjeta2K12CompletedEventHandler
    End Class
    
End Namespace
