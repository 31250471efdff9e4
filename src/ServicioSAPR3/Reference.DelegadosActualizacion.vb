Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPR3
    
    ''' <summary>
    ''' These delegates are generated together with the service proxy. Updating the web reference
    ''' rewrites this file, so any hand edits here are lost. Each delegate pairs with one service
    ''' call and receives that call's own CompletedEventArgs type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9221.0")>
    Public Delegate Sub UpdateCobrosEnviadoASAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCobrosEnviadoASAPR3CompletedEventArgs)
    
    ''' <summary>
    ''' The e parameter is typed to the factura event-args class, so a method written for the cobros
    ''' delegate above cannot be bound here unless that parameter type changes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9221.0")>
    Public Delegate Sub UpdateFacturaEnviadoASAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFacturaEnviadoASAPR3CompletedEventArgs)
    
    ''' <summary>
    ''' Like its neighbours, sender is typed Object, so a handler that needs a specific type must
    ''' cast it first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9221.0")>
    Public Delegate Sub UpdateNotaCreditoEnviadoASAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateNotaCreditoEnviadoASAPR3CompletedEventArgs)
    
    ''' <summary>
    ''' The GeneratedCode attribute only labels the delegate as tool output and does not change how
    ''' the call or its event behaves.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9221.0")>
    Public Delegate Sub TransAccionalSincronizarPreciosSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As TransAccionalSincronizarPreciosSAPR3CompletedEventArgs)
    
    ''' <summary>
    ''' A Sub delegate returns nothing, so a handler can pass results on only through side effects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9221.0")>
    Public Delegate Sub TransAccionalSincronizarSerialesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As TransAccionalSincronizarSerialesSAPR3CompletedEventArgs)
    
    ''' <summary>
    ''' Delegate types are multicast, so several handlers can be combined on one event and each
    ''' receives the same e instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9221.0")>
    Public Delegate Sub TransAccionalSincronizarTasaCambioSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As TransAccionalSincronizarTasaCambioSAPR3CompletedEventArgs)
    
    ''' <summary>
    ''' Both parameters are ByVal, so reassigning sender or e inside a handler does not reach the
    ''' caller, though changes to the e object itself do.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9221.0")>
    Public Delegate Sub TransAccionalSincronizarUnidadesMedidaVentaSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As TransAccionalSincronizarUnidadesMedidaVentaSAPR3CompletedEventArgs)
    
    ''' <summary>
    ''' Visual Basic relaxed delegate conversion also lets AddressOf bind a handler here that
    ''' declares no parameters at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Web.Services", "4.8.9221.0")>
    Public Delegate Sub TransAccionalSincronizarUbicacionesSAPR3CompletedEventHandler(ByVal sender As Object, ByVal e As TransAccionalSincronizarUbicacionesSAPR3CompletedEventArgs)
    
End Namespace
