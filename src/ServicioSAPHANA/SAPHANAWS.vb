' Declares, in one part of a partial class deriving from SoapHttpClientProtocol, the public events
' that users of this SOAP proxy can subscribe to. Each event has its own handler delegate type, so
' the arguments a subscriber receives are defined per operation name. A handler only gets events
' raised after it is attached. As plain Visual Basic events, they run their handlers synchronously
' on whichever thread raises them.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPHANA
    
    Partial Public Class SAPHANAWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' If no handler is attached, raising this event does nothing.
        ''' </summary>
        Public Event GetEntradasPorInventraioSAPHANACompleted As GetEntradasPorInventraioSAPHANACompletedEventHandler
        
        Public Event SincronizarEntradaMercanciaSAPB1AllCompleted As SincronizarEntradaMercanciaSAPB1AllCompletedEventHandler
        
        Public Event SincronizarEntradaMercanciaINVSAPHANACompleted As SincronizarEntradaMercanciaINVSAPHANACompletedEventHandler
        
        Public Event SincronizarSalidaMercanciaHANACompleted As SincronizarSalidaMercanciaHANACompletedEventHandler
        
        Public Event GetDevolucionesCompraSAPHANACompleted As GetDevolucionesCompraSAPHANACompletedEventHandler
        
        ''' <summary>
        ''' This event is separate from GetSalidasInventarioSAPHANACompleted, so a handler attached
        ''' to one is never called for the other.
        ''' </summary>
        Public Event GetSalidasInventarioSAPHANAFechaCompleted As GetSalidasInventarioSAPHANAFechaCompletedEventHandler
        
        Public Event CrearSalidaDeInventarioSAPHANACompleted As CrearSalidaDeInventarioSAPHANACompletedEventHandler
        
        Public Event GetSalidasInventarioSAPHANACompleted As GetSalidasInventarioSAPHANACompletedEventHandler
        
        Public Event GetFacturaProveedorPorCompraIntegradorAllHANACompleted As GetFacturaProveedorPorCompraIntegradorAllHANACompletedEventHandler
        
        Public Event GetNotaCreditoProveedorSAPB1HANACompleted As GetNotaCreditoProveedorSAPB1HANACompletedEventHandler
        
        Public Event GetNotaDebitoProveedorPorCompraIntegradorHANACompleted As GetNotaDebitoProveedorPorCompraIntegradorHANACompletedEventHandler
        
        Public Event GetContabilizacionIntegradorTodosHANACompleted As GetContabilizacionIntegradorTodosHANACompletedEventHandler
        
        ''' <summary>
        ''' The Suma and Resta transfer events below are independent, so a caller that needs both
        ''' results must subscribe to each one.
        ''' </summary>
        Public Event GetTransferenciaSumaOrigenTodosHANACompleted As GetTransferenciaSumaOrigenTodosHANACompletedEventHandler
        
        Public Event GetTransferenciaRestaOrigenTodosHANACompleted As GetTransferenciaRestaOrigenTodosHANACompletedEventHandler
        
        Public Event GetContabilizacionStockTransaccionalCompleted As GetContabilizacionStockTransaccionalCompletedEventHandler
        
        Public Event CrearContabilizacionDeStockSAPHANACompleted As CrearContabilizacionDeStockSAPHANACompletedEventHandler
        
        Public Event GetAlmacenSAPHANACompleted As GetAlmacenSAPHANACompletedEventHandler
        
        ''' <summary>
        ''' Several handlers may attach to one event, and they are invoked in the order they were
        ''' added.
        ''' </summary>
        Public Event SincronizarAlmacenSAPB1AllCompleted As SincronizarAlmacenSAPB1AllCompletedEventHandler
        
    End Class
    
End Namespace
