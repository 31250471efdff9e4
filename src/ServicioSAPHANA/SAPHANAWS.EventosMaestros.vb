' Declares, in one part of a SOAP web-service client class built on SoapHttpClientProtocol, twenty
' public completion events in ten pairs, each pair holding a Get…SAPHANA event and a matching
' Sincronizar…SAPB1All event. Callers subscribe here to learn when a call has finished.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPHANA
    
    Partial Public Class SAPHANAWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each event is typed by its own delegate, so a handler must match that operation's
        ''' delegate signature and is attached with AddHandler or through a WithEvents field.
        ''' </summary>
        Public Event GetBancosSAPHANACompleted As GetBancosSAPHANACompletedEventHandler
        
        ''' <summary>
        ''' The synchronisation event is separate from its Get partner, so a handler on one is not
        ''' called when the other fires.
        ''' </summary>
        Public Event SincronizarBancosSAPB1AllCompleted As SincronizarBancosSAPB1AllCompletedEventHandler
        
        Public Event GetImpuestosSAPHANACompleted As GetImpuestosSAPHANACompletedEventHandler
        
        Public Event SincronizarImpuestosSAPB1AllCompleted As SincronizarImpuestosSAPB1AllCompletedEventHandler
        
        Public Event GetListaPreciosSAPHANACompleted As GetListaPreciosSAPHANACompletedEventHandler
        
        Public Event SincronizarListaPrecioSAPB1AllCompleted As SincronizarListaPrecioSAPB1AllCompletedEventHandler
        
        Public Event GetVendedorSAPHANACompleted As GetVendedorSAPHANACompletedEventHandler
        
        Public Event SincronizarVendedorSAPB1AllCompleted As SincronizarVendedorSAPB1AllCompletedEventHandler
        
        Public Event GetPlandeCuentasSAPHANACompleted As GetPlandeCuentasSAPHANACompletedEventHandler
        
        Public Event SincronizarPlandeCuentaSAPB1AllCompleted As SincronizarPlandeCuentaSAPB1AllCompletedEventHandler
        
        Public Event GetMonedasSAPHANACompleted As GetMonedasSAPHANACompletedEventHandler
        
        Public Event SincronizarMonedasSAPB1AllCompleted As SincronizarMonedasSAPB1AllCompletedEventHandler
        
        Public Event GetSeriesSAPHANACompleted As GetSeriesSAPHANACompletedEventHandler
        
        Public Event SincronizarSeriesSAPB1AllCompleted As SincronizarSeriesSAPB1AllCompletedEventHandler
        
        Public Event GetRetencionesSAPHANACompleted As GetRetencionesSAPHANACompletedEventHandler
        
        Public Event SincronizarRetencionesSAPB1AllCompleted As SincronizarRetencionesSAPB1AllCompletedEventHandler
        
        ''' <summary>
        ''' This name puts All before HANA, unlike its neighbours, so subscriptions must use it
        ''' exactly as written.
        ''' </summary>
        Public Event GetArticulosSAPAllHANACompleted As GetArticulosSAPAllHANACompletedEventHandler
        
        Public Event SincronizarArticulosSAPB1AllCompleted As SincronizarArticulosSAPB1AllCompletedEventHandler
        
        Public Event GetExistenciaSAPHANACompleted As GetExistenciaSAPHANACompletedEventHandler
        
        ''' <summary>
        ''' The last pair follows the same Get-then-Sincronizar pattern as every earlier pair.
        ''' </summary>
        Public Event SincronizarExistenciaSAPB1AllCompleted As SincronizarExistenciaSAPB1AllCompletedEventHandler
        
    End Class
    
End Namespace
