' Declares the completion events of the SAPHANAWS SOAP client, which inherits
' SoapHttpClientProtocol, with each event typed by its own delegate so its handlers get arguments
' specific to that operation. Option Strict Off allows late binding and implicit narrowing
' conversions in this file, while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPHANA
    
    Partial Public Class SAPHANAWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Listeners attach with AddHandler or through a WithEvents field, and the handler's
        ''' parameters are fixed by the delegate type rather than declared here.
        ''' </summary>
        Public Event GetPreciosArticulosSAPAllNewHANACompleted As GetPreciosArticulosSAPAllNewHANACompletedEventHandler
        
        Public Event SincronizarArticulosSAPB1AllPreciosCompleted As SincronizarArticulosSAPB1AllPreciosCompletedEventHandler
        
        Public Event SincronizarPreciosArticulosSAPB1AllNewCompleted As SincronizarPreciosArticulosSAPB1AllNewCompletedEventHandler
        
        Public Event GetCodBarrasSAPHANACompleted As GetCodBarrasSAPHANACompletedEventHandler
        
        Public Event GetCodBarrasSAPHANAArticuloCompleted As GetCodBarrasSAPHANAArticuloCompletedEventHandler
        
        Public Event SincronizarBarrasSAPB1AllCompleted As SincronizarBarrasSAPB1AllCompletedEventHandler
        
        Public Event GetItemCodeByCodeBarHANACompleted As GetItemCodeByCodeBarHANACompletedEventHandler
        
        Public Event SincronizarBarrasSAPB1AllIntegradorCompleted As SincronizarBarrasSAPB1AllIntegradorCompletedEventHandler
        
        Public Event UpdateBarCodeSapArticuloIntegradorCompleted As UpdateBarCodeSapArticuloIntegradorCompletedEventHandler
        
        Public Event UpdateBarraArticulosBloqueadosCompleted As UpdateBarraArticulosBloqueadosCompletedEventHandler
        
        Public Event DeleteBarCodeSapArticuloIntegradorCompleted As DeleteBarCodeSapArticuloIntegradorCompletedEventHandler
        
        ''' <summary>
        ''' Because the class is Partial, these declarations merge with the other parts of SAPHANAWS
        ''' at compile time, so no other part may declare an event with the same name.
        ''' </summary>
        Public Event GetVerificaDocumentosCompletosPorEnviarASAPCompleted As GetVerificaDocumentosCompletosPorEnviarASAPCompletedEventHandler
        
        Public Event GetArticuloConsultaEntradaASAPCompleted As GetArticuloConsultaEntradaASAPCompletedEventHandler
        
        Public Event GetListadoFacturasPorEnviarSAPCompleted As GetListadoFacturasPorEnviarSAPCompletedEventHandler
        
        Public Event GetListadoFacturasPorEnviarSAPLineCompleted As GetListadoFacturasPorEnviarSAPLineCompletedEventHandler
        
        Public Event GetArticulosFacturasPorEnviarSAPLineCompleted As GetArticulosFacturasPorEnviarSAPLineCompletedEventHandler
        
        ''' <summary>
        ''' In Visual Basic, RaiseEvent on an event with no attached handler does nothing, so
        ''' subscribing to any of these events is optional.
        ''' </summary>
        Public Event UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompleted As UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEventHandler
        
    End Class
    
End Namespace
