' Client proxy methods for a SOAP web service that returns parametrization data, notification mail
' entries and warehouse lists, and that accepts warehouse data for synchronization. Each operation
' has a blocking form and an event-based asynchronous form. The blocking form passes the operation
' name and an argument array to the inherited Invoke, then casts the first element of the returned
' array to the declared result type. The asynchronous form stores a completion callback once and
' hands the same name and arguments, plus a caller state object, to InvokeAsync. That callback
' later wraps the results, error, cancellation flag and state in a typed event argument and raises
' the Completed event, so a handler must be attached before the call starts.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPR3
    
    Partial Public Class SAPR3WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion events for asynchronous operations of the service. The completion callbacks
        ''' in this class raise an event only when a handler is attached, so subscribers must attach
        ''' before starting the matching Async call.
        ''' </summary>
        Public Event Enviar_ZIN_PAGOSCompleted As Enviar_ZIN_PAGOSCompletedEventHandler
        
        Public Event UpdateCobrosEnviadoASAPR3Completed As UpdateCobrosEnviadoASAPR3CompletedEventHandler
        
        Public Event GetNOTASCREDITOHDRAIntegrarSAPR3Completed As GetNOTASCREDITOHDRAIntegrarSAPR3CompletedEventHandler
        
        Public Event GetListadoNotasCreditoPorIntegrarSAPR3Completed As GetListadoNotasCreditoPorIntegrarSAPR3CompletedEventHandler
        
        Public Event UpdateNotaCreditoEnviadoASAPR3Completed As UpdateNotaCreditoEnviadoASAPR3CompletedEventHandler
        
        Public Event TransAccionalSincronizarArticulosSAPR3Completed As TransAccionalSincronizarArticulosSAPR3CompletedEventHandler
        
        Public Event TransAccionalSincronizarPreciosSAPR3Completed As TransAccionalSincronizarPreciosSAPR3CompletedEventHandler
        
        Public Event TransAccionalSincronizarExistenciasSAPR3Completed As TransAccionalSincronizarExistenciasSAPR3CompletedEventHandler
        
        Public Event TransAccionalSincronizarUbicacionesSAPR3Completed As TransAccionalSincronizarUbicacionesSAPR3CompletedEventHandler
        
        Public Event TransAccionalSincronizarUnidadesMedidaVentaSAPR3Completed As TransAccionalSincronizarUnidadesMedidaVentaSAPR3CompletedEventHandler
        
        Public Event TransAccionalSincronizarSerialesSAPR3Completed As TransAccionalSincronizarSerialesSAPR3CompletedEventHandler
        
        Public Event TransAccionalSincronizarBarrasSAPR3Completed As TransAccionalSincronizarBarrasSAPR3CompletedEventHandler
        
        Public Event TransAccionalSincronizarTasaCambioSAPR3Completed As TransAccionalSincronizarTasaCambioSAPR3CompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionSelectAll() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array because the operation takes no parameters.
            ' In every call, the element order in this array must match the service's parameter
            ' order.
            Dim results() As Object = Me.Invoke("GetParametrizacionSelectAll", New Object(-1) {})
            ' With a wrapped literal response, results(0) carries the return value. The cast
            ' throws if the service answers with an incompatible type, and a Nothing result passes
            ' through as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetParametrizacionSelectAllAsync()
            ' Sends Nothing as user state, so handlers cannot use UserState to tell overlapping
            ' calls apart.
            Me.GetParametrizacionSelectAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetParametrizacionSelectAllAsync(ByVal userState As Object)
            ' The delegate is built on the first asynchronous call and reused by every later one,
            ' so all calls of this operation share one callback.
            If (Me.GetParametrizacionSelectAllOperationCompleted Is Nothing) Then
                Me.GetParametrizacionSelectAllOperationCompleted = AddressOf Me.OnGetParametrizacionSelectAllOperationCompleted
            End If
            ' Returns at once; the stored callback runs after the response, a fault or a
            ' cancellation.
            Me.InvokeAsync("GetParametrizacionSelectAll", New Object(-1) {}, Me.GetParametrizacionSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetParametrizacionSelectAllOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing field, which is Nothing while no handler is
            ' attached. In that case the outcome, including any error, is silently discarded.
            If (Not (Me.GetParametrizacionSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed along instead of being thrown, so a handler must
                ' check them before reading the result from the event argument.
                RaiseEvent GetParametrizacionSelectAllCompleted(Me, New GetParametrizacionSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCorreoNotificacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCorreoNotificacion(ByVal Caso As String) As System.Data.DataSet
            ' Caso is sent as the single argument with no check on this side, and the service
            ' decides which notification entry it selects.
            Dim results() As Object = Me.Invoke("GetCorreoNotificacion", New Object() {Caso})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCorreoNotificacionAsync(ByVal Caso As String)
            Me.GetCorreoNotificacionAsync(Caso, Nothing)
        End Sub
        
        Public Overloads Sub GetCorreoNotificacionAsync(ByVal Caso As String, ByVal userState As Object)
            ' Same lazy, shared callback setup as the parametrization call, so the first
            ' asynchronous call fixes the callback for all later ones.
            If (Me.GetCorreoNotificacionOperationCompleted Is Nothing) Then
                Me.GetCorreoNotificacionOperationCompleted = AddressOf Me.OnGetCorreoNotificacionOperationCompleted
            End If
            Me.InvokeAsync("GetCorreoNotificacion", New Object() {Caso}, Me.GetCorreoNotificacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCorreoNotificacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCorreoNotificacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed argument receives the raw results array; a handler reads the DataSet
                ' only after confirming there is no error and no cancellation.
                RaiseEvent GetCorreoNotificacionCompleted(Me, New GetCorreoNotificacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAlmacenesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenesSAPR3(ByVal Mandante As String, ByVal CentroDistribucion As String) As String
            ' Arguments go in the order Mandante, then CentroDistribucion, matching the service
            ' signature. Unlike the calls above, the reply is a single string rather than a
            ' DataSet.
            Dim results() As Object = Me.Invoke("GetAlmacenesSAPR3", New Object() {Mandante, CentroDistribucion})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetAlmacenesSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String)
            ' Forwards Nothing as user state, as the other single-argument overloads do.
            Me.GetAlmacenesSAPR3Async(Mandante, CentroDistribucion, Nothing)
        End Sub
        
        Public Overloads Sub GetAlmacenesSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal userState As Object)
            If (Me.GetAlmacenesSAPR3OperationCompleted Is Nothing) Then
                Me.GetAlmacenesSAPR3OperationCompleted = AddressOf Me.OnGetAlmacenesSAPR3OperationCompleted
            End If
            ' Sends both strings in the same order as the blocking call. Swapping them would
            ' silently query a different combination.
            Me.InvokeAsync("GetAlmacenesSAPR3", New Object() {Mandante, CentroDistribucion}, Me.GetAlmacenesSAPR3OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAlmacenesSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAlmacenesSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result is a string here, so the typed argument's value is the service's text
                ' reply, or Nothing when the call failed.
                RaiseEvent GetAlmacenesSAPR3Completed(Me, New GetAlmacenesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarAlmacenSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarAlmacenSAPR3(ByVal Datos As System.Data.DataTable) As String
            ' The DataTable is serialized into the request body. The service returns a string
            ' describing the synchronization outcome, so callers inspect that text rather than an
            ' exception to learn about rejected rows.
            Dim results() As Object = Me.Invoke("SincronizarAlmacenSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarAlmacenSAPR3Async(ByVal Datos As System.Data.DataTable)
            ' Delegates with Nothing as user state.
            Me.SincronizarAlmacenSAPR3Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub SincronizarAlmacenSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal userState As Object)
            ' The callback is created on first use and reused afterwards.
            If (Me.SincronizarAlmacenSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarAlmacenSAPR3OperationCompleted = AddressOf Me.OnSincronizarAlmacenSAPR3OperationCompleted
            End If
            ' Passes the same DataTable instance to InvokeAsync, so the caller should leave it
            ' unchanged until completion is reported through the stored callback.
            Me.InvokeAsync("SincronizarAlmacenSAPR3", New Object() {Datos}, Me.SincronizarAlmacenSAPR3OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
