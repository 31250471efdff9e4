' Client-side methods that send SOAP document/literal requests to a remote web service and hand
' back its replies. Each remote operation has three pieces: a blocking method that calls Invoke
' and casts element 0 of the result array, two Async overloads that start the same call in the
' background, and a private handler that turns the finished call into a …Completed event. On the
' asynchronous path, the Async overload calls InvokeAsync with a callback delegate that is created
' once and cached. That callback runs On…OperationCompleted, which raises the matching event
' carrying Results, Error, Cancelled and UserState. The cached callback fields and the event
' backing fields are the only state the members share, so a caller must attach a …Completed
' handler before starting the Async call or the outcome is lost.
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
        ''' Runs when an asynchronous GetCuentaIGTF call finishes. arg is typed Object because it
        ''' arrives through the SendOrPostCallback that InvokeAsync expects, so it is cast back to
        ''' InvokeCompletedEventArgs before use.
        ''' </summary>
        Private Sub OnGetCuentaIGTFOperationCompleted(ByVal arg As Object)
            ' GetCuentaIGTFCompletedEvent is the delegate field VB keeps behind the
            ' GetCuentaIGTFCompleted event, and it is Nothing while no handler is attached. With
            ' no subscriber, the result and any error of the call are dropped without notice.
            If (Not (Me.GetCuentaIGTFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The new event args copy all four outcome values. A handler should test Error and
                ' Cancelled before reading the result, because a failed or cancelled call carries
                ' no usable return value.
                RaiseEvent GetCuentaIGTFCompleted(Me, New GetCuentaIGTFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped document/literal binding: the request body is one element named after the
        ''' operation, in the stated namespace, and its children are named after the parameters.
        ''' Renaming DsIntegrar therefore changes the XML sent on the wire. The first argument is
        ''' the SOAPAction header value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Enviar_ZIN_PAGOS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Enviar_ZIN_PAGOS(ByVal DsIntegrar As System.Data.DataSet) As String
            ' The string passed to Invoke must match this method's own name, because Invoke uses
            ' it to find the SOAP metadata declared by the attribute above. The DataSet is
            ' serialized with its schema and a diffgram of its rows. The call blocks the calling
            ' thread until the reply arrives, and it throws on a SOAP fault or a transport
            ' failure.
            Dim results() As Object = Me.Invoke("Enviar_ZIN_PAGOS", New Object() {DsIntegrar})
            ' Element 0 of the results array holds the operation's return value. CType of Nothing
            ' yields Nothing, so callers should allow for a Nothing string as well as an empty
            ' one.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with a Nothing userState, which leaves the completion handler no way to
        ''' tell overlapping Enviar_ZIN_PAGOS calls apart.
        ''' </summary>
        Public Overloads Sub Enviar_ZIN_PAGOSAsync(ByVal DsIntegrar As System.Data.DataSet)
            Me.Enviar_ZIN_PAGOSAsync(DsIntegrar, Nothing)
        End Sub
        
        Public Overloads Sub Enviar_ZIN_PAGOSAsync(ByVal DsIntegrar As System.Data.DataSet, ByVal userState As Object)
            ' The callback delegate is created on first use and cached in the field, so later
            ' calls reuse one instance instead of allocating one per request.
            If (Me.Enviar_ZIN_PAGOSOperationCompleted Is Nothing) Then
                Me.Enviar_ZIN_PAGOSOperationCompleted = AddressOf Me.OnEnviar_ZIN_PAGOSOperationCompleted
            End If
            ' Returns at once while the request runs in the background. InvokeAsync posts the
            ' completion callback through the SynchronizationContext current at this moment, so in
            ' a Windows Forms caller the handler runs on the UI thread. The userState value is
            ' what CancelAsync later uses to target this call.
            Me.InvokeAsync("Enviar_ZIN_PAGOS", New Object() {DsIntegrar}, Me.Enviar_ZIN_PAGOSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other completion handlers: it only forwards the outcome, and it does
        ''' nothing when no handler is attached to Enviar_ZIN_PAGOSCompleted.
        ''' </summary>
        Private Sub OnEnviar_ZIN_PAGOSOperationCompleted(ByVal arg As Object)
            If (Not (Me.Enviar_ZIN_PAGOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Enviar_ZIN_PAGOSCompleted(Me, New Enviar_ZIN_PAGOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The four strings become child elements named NumCobro, CodCaja, CodApertura and NFactura
        ''' inside the request element. A string result comes back in the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCobrosEnviadoASAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCobrosEnviadoASAPR3(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NFactura As String) As String
            ' The argument array must list values in the declared parameter order. Invoke pairs
            ' them with the message parts by position, so swapping two strings here would send
            ' each value under the other's element name without any error.
            Dim results() As Object = Me.Invoke("UpdateCobrosEnviadoASAPR3", New Object() {NumCobro, CodCaja, CodApertura, NFactura})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the five-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateCobrosEnviadoASAPR3Async(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NFactura As String)
            Me.UpdateCobrosEnviadoASAPR3Async(NumCobro, CodCaja, CodApertura, NFactura, Nothing)
        End Sub
        
        ''' <summary>
        ''' A caller that starts several of these updates at once should pass a distinct userState
        ''' object to each, so each completion can be matched to its cobro.
        ''' </summary>
        Public Overloads Sub UpdateCobrosEnviadoASAPR3Async(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NFactura As String, ByVal userState As Object)
            If (Me.UpdateCobrosEnviadoASAPR3OperationCompleted Is Nothing) Then
                Me.UpdateCobrosEnviadoASAPR3OperationCompleted = AddressOf Me.OnUpdateCobrosEnviadoASAPR3OperationCompleted
            End If
            ' The same four values, in the same order as the blocking call, are packed for the
            ' background request.
            Me.InvokeAsync("UpdateCobrosEnviadoASAPR3", New Object() {NumCobro, CodCaja, CodApertura, NFactura}, Me.UpdateCobrosEnviadoASAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateCobrosEnviadoASAPR3Completed only when a handler is attached. Error and
        ''' Cancelled travel in the event args rather than being thrown here.
        ''' </summary>
        Private Sub OnUpdateCobrosEnviadoASAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCobrosEnviadoASAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCobrosEnviadoASAPR3Completed(Me, New UpdateCobrosEnviadoASAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation sends a request element with no children and expects a DataSet in the
        ''' reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNOTASCREDITOHDRAIntegrarSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNOTASCREDITOHDRAIntegrarSAPR3() As System.Data.DataSet
            ' New Object(-1) {} builds an array whose upper bound is -1, that is, with zero
            ' elements, which matches an operation that takes no parameters.
            Dim results() As Object = Me.Invoke("GetNOTASCREDITOHDRAIntegrarSAPR3", New Object(-1) {})
            ' CType throws InvalidCastException if element 0 holds anything other than a DataSet,
            ' and passes a Nothing straight through. Callers should check for Nothing before
            ' reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetNOTASCREDITOHDRAIntegrarSAPR3Async()
            Me.GetNOTASCREDITOHDRAIntegrarSAPR3Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Only the userState differs between the two overloads. The request body is always empty.
        ''' </summary>
        Public Overloads Sub GetNOTASCREDITOHDRAIntegrarSAPR3Async(ByVal userState As Object)
            If (Me.GetNOTASCREDITOHDRAIntegrarSAPR3OperationCompleted Is Nothing) Then
                Me.GetNOTASCREDITOHDRAIntegrarSAPR3OperationCompleted = AddressOf Me.OnGetNOTASCREDITOHDRAIntegrarSAPR3OperationCompleted
            End If
            ' The same zero-length argument array as the blocking call is passed, so the
            ' background request carries no parameters either.
            Me.InvokeAsync("GetNOTASCREDITOHDRAIntegrarSAPR3", New Object(-1) {}, Me.GetNOTASCREDITOHDRAIntegrarSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the outcome in GetNOTASCREDITOHDRAIntegrarSAPR3CompletedEventArgs, which is the
        ''' only place the returned DataSet reaches an asynchronous caller.
        ''' </summary>
        Private Sub OnGetNOTASCREDITOHDRAIntegrarSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNOTASCREDITOHDRAIntegrarSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNOTASCREDITOHDRAIntegrarSAPR3Completed(Me, New GetNOTASCREDITOHDRAIntegrarSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three string filters, sent in the order NDocumento, CodCaja, CodApertura, produce a
        ''' DataSet reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoNotasCreditoPorIntegrarSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoNotasCreditoPorIntegrarSAPR3(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' Values are sent positionally, so the array order must keep matching the parameter
            ' list above.
            Dim results() As Object = Me.Invoke("GetListadoNotasCreditoPorIntegrarSAPR3", New Object() {NDocumento, CodCaja, CodApertura})
            ' As with the other DataSet operations, a reply with no value gives Nothing here
            ' rather than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoNotasCreditoPorIntegrarSAPR3Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetListadoNotasCreditoPorIntegrarSAPR3Async(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        ''' <summary>
        ''' Accepts the same three filters plus a userState that comes back unchanged in the
        ''' completed event.
        ''' </summary>
        Public Overloads Sub GetListadoNotasCreditoPorIntegrarSAPR3Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.GetListadoNotasCreditoPorIntegrarSAPR3OperationCompleted Is Nothing) Then
                Me.GetListadoNotasCreditoPorIntegrarSAPR3OperationCompleted = AddressOf Me.OnGetListadoNotasCreditoPorIntegrarSAPR3OperationCompleted
            End If
            ' The lazily cached callback above is passed on every call, so all
            ' GetListadoNotasCreditoPorIntegrarSAPR3 requests share one completion path.
            Me.InvokeAsync("GetListadoNotasCreditoPorIntegrarSAPR3", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetListadoNotasCreditoPorIntegrarSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards Results, Error, Cancelled and UserState unchanged to subscribers of
        ''' GetListadoNotasCreditoPorIntegrarSAPR3Completed.
        ''' </summary>
        Private Sub OnGetListadoNotasCreditoPorIntegrarSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoNotasCreditoPorIntegrarSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoNotasCreditoPorIntegrarSAPR3Completed(Me, New GetListadoNotasCreditoPorIntegrarSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes NumNota, CodCaja and CodApertura and returns the service's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNotaCreditoEnviadoASAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNotaCreditoEnviadoASAPR3(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String) As String
            ' Invoke blocks and throws on failure, so a caller that loops over many notes should
            ' expect an exception to stop the loop partway.
            Dim results() As Object = Me.Invoke("UpdateNotaCreditoEnviadoASAPR3", New Object() {NumNota, CodCaja, CodApertura})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateNotaCreditoEnviadoASAPR3Async(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.UpdateNotaCreditoEnviadoASAPR3Async(NumNota, CodCaja, CodApertura, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each distinct userState lets a handler tell which NumNota a given completion belongs to.
        ''' </summary>
        Public Overloads Sub UpdateNotaCreditoEnviadoASAPR3Async(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.UpdateNotaCreditoEnviadoASAPR3OperationCompleted Is Nothing) Then
                Me.UpdateNotaCreditoEnviadoASAPR3OperationCompleted = AddressOf Me.OnUpdateNotaCreditoEnviadoASAPR3OperationCompleted
            End If
            ' Argument order is NumNota, CodCaja, CodApertura, the same as the blocking method.
            Me.InvokeAsync("UpdateNotaCreditoEnviadoASAPR3", New Object() {NumNota, CodCaja, CodApertura}, Me.UpdateNotaCreditoEnviadoASAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Does nothing when UpdateNotaCreditoEnviadoASAPR3Completed has no subscriber.
        ''' </summary>
        Private Sub OnUpdateNotaCreditoEnviadoASAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNotaCreditoEnviadoASAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNotaCreditoEnviadoASAPR3Completed(Me, New UpdateNotaCreditoEnviadoASAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every TransAccionalSincronizar… operation from here on takes one string, Datos, and
        ''' returns one string. The format of Datos is whatever the service expects, and these
        ''' methods pass it through without reading or checking it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/TransAccionalSincronizarArticulosSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TransAccionalSincronizarArticulosSAPR3(ByVal Datos As String) As String
            ' A Nothing Datos is still sent; how the service treats a missing value is decided on
            ' its side, not here.
            Dim results() As Object = Me.Invoke("TransAccionalSincronizarArticulosSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub TransAccionalSincronizarArticulosSAPR3Async(ByVal Datos As String)
            Me.TransAccionalSincronizarArticulosSAPR3Async(Datos, Nothing)
        End Sub
        
        Public Overloads Sub TransAccionalSincronizarArticulosSAPR3Async(ByVal Datos As String, ByVal userState As Object)
            ' The cached callback is shared by every TransAccionalSincronizarArticulosSAPR3Async
            ' call on this instance.
            If (Me.TransAccionalSincronizarArticulosSAPR3OperationCompleted Is Nothing) Then
                Me.TransAccionalSincronizarArticulosSAPR3OperationCompleted = AddressOf Me.OnTransAccionalSincronizarArticulosSAPR3OperationCompleted
            End If
            Me.InvokeAsync("TransAccionalSincronizarArticulosSAPR3", New Object() {Datos}, Me.TransAccionalSincronizarArticulosSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same forwarding pattern as the other handlers. The string reply reaches the caller only
        ''' through the event args.
        ''' </summary>
        Private Sub OnTransAccionalSincronizarArticulosSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.TransAccionalSincronizarArticulosSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransAccionalSincronizarArticulosSAPR3Completed(Me, New TransAccionalSincronizarArticulosSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same one-string-in, one-string-out shape as the articles operation, under its own
        ''' SOAPAction and wrapper element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/TransAccionalSincronizarPreciosSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TransAccionalSincronizarPreciosSAPR3(ByVal Datos As String) As String
            ' Blocks until the service replies, so calling it on a UI thread freezes the interface
            ' for the duration of the request.
            Dim results() As Object = Me.Invoke("TransAccionalSincronizarPreciosSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TransAccionalSincronizarPreciosSAPR3Async(ByVal Datos As String)
            Me.TransAccionalSincronizarPreciosSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState object is returned untouched in the completed event args.
        ''' </summary>
        Public Overloads Sub TransAccionalSincronizarPreciosSAPR3Async(ByVal Datos As String, ByVal userState As Object)
            If (Me.TransAccionalSincronizarPreciosSAPR3OperationCompleted Is Nothing) Then
                Me.TransAccionalSincronizarPreciosSAPR3OperationCompleted = AddressOf Me.OnTransAccionalSincronizarPreciosSAPR3OperationCompleted
            End If
            Me.InvokeAsync("TransAccionalSincronizarPreciosSAPR3", New Object() {Datos}, Me.TransAccionalSincronizarPreciosSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises TransAccionalSincronizarPreciosSAPR3Completed only when a handler is attached.
        ''' </summary>
        Private Sub OnTransAccionalSincronizarPreciosSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.TransAccionalSincronizarPreciosSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransAccionalSincronizarPreciosSAPR3Completed(Me, New TransAccionalSincronizarPreciosSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One string Datos in, one string out, like the other synchronization operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/TransAccionalSincronizarExistenciasSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TransAccionalSincronizarExistenciasSAPR3(ByVal Datos As String) As String
            ' Throws on a SOAP fault or a network failure rather than returning an error string.
            Dim results() As Object = Me.Invoke("TransAccionalSincronizarExistenciasSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TransAccionalSincronizarExistenciasSAPR3Async(ByVal Datos As String)
            Me.TransAccionalSincronizarExistenciasSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the existencias synchronization in the background and reuses the cached callback.
        ''' </summary>
        Public Overloads Sub TransAccionalSincronizarExistenciasSAPR3Async(ByVal Datos As String, ByVal userState As Object)
            If (Me.TransAccionalSincronizarExistenciasSAPR3OperationCompleted Is Nothing) Then
                Me.TransAccionalSincronizarExistenciasSAPR3OperationCompleted = AddressOf Me.OnTransAccionalSincronizarExistenciasSAPR3OperationCompleted
            End If
            Me.InvokeAsync("TransAccionalSincronizarExistenciasSAPR3", New Object() {Datos}, Me.TransAccionalSincronizarExistenciasSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the outcome through unchanged; exceptions from the call appear as Error in the
        ''' args, not as thrown exceptions.
        ''' </summary>
        Private Sub OnTransAccionalSincronizarExistenciasSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.TransAccionalSincronizarExistenciasSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransAccionalSincronizarExistenciasSAPR3Completed(Me, New TransAccionalSincronizarExistenciasSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-string contract, under the TransAccionalSincronizarUbicacionesSAPR3 action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/TransAccionalSincronizarUbicacionesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TransAccionalSincronizarUbicacionesSAPR3(ByVal Datos As String) As String
            ' Element 0 is cast to String; a Nothing reply stays Nothing.
            Dim results() As Object = Me.Invoke("TransAccionalSincronizarUbicacionesSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TransAccionalSincronizarUbicacionesSAPR3Async(ByVal Datos As String)
            Me.TransAccionalSincronizarUbicacionesSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached delegate is set on the first asynchronous call and never replaced afterwards.
        ''' </summary>
        Public Overloads Sub TransAccionalSincronizarUbicacionesSAPR3Async(ByVal Datos As String, ByVal userState As Object)
            If (Me.TransAccionalSincronizarUbicacionesSAPR3OperationCompleted Is Nothing) Then
                Me.TransAccionalSincronizarUbicacionesSAPR3OperationCompleted = AddressOf Me.OnTransAccionalSincronizarUbicacionesSAPR3OperationCompleted
            End If
            Me.InvokeAsync("TransAccionalSincronizarUbicacionesSAPR3", New Object() {Datos}, Me.TransAccionalSincronizarUbicacionesSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the ubicaciones call; it is dropped when no handler is attached.
        ''' </summary>
        Private Sub OnTransAccionalSincronizarUbicacionesSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.TransAccionalSincronizarUbicacionesSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransAccionalSincronizarUbicacionesSAPR3Completed(Me, New TransAccionalSincronizarUbicacionesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same Datos string contract as the other synchronization operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/TransAccionalSincronizarUnidadesMedidaVentaSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TransAccionalSincronizarUnidadesMedidaVentaSAPR3(ByVal Datos As String) As String
            ' Blocking call whose name string must match the method name so that Invoke resolves
            ' the right attribute.
            Dim results() As Object = Me.Invoke("TransAccionalSincronizarUnidadesMedidaVentaSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TransAccionalSincronizarUnidadesMedidaVentaSAPR3Async(ByVal Datos As String)
            Me.TransAccionalSincronizarUnidadesMedidaVentaSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without waiting; the result arrives through
        ''' TransAccionalSincronizarUnidadesMedidaVentaSAPR3Completed.
        ''' </summary>
        Public Overloads Sub TransAccionalSincronizarUnidadesMedidaVentaSAPR3Async(ByVal Datos As String, ByVal userState As Object)
            If (Me.TransAccionalSincronizarUnidadesMedidaVentaSAPR3OperationCompleted Is Nothing) Then
                Me.TransAccionalSincronizarUnidadesMedidaVentaSAPR3OperationCompleted = AddressOf Me.OnTransAccionalSincronizarUnidadesMedidaVentaSAPR3OperationCompleted
            End If
            Me.InvokeAsync("TransAccionalSincronizarUnidadesMedidaVentaSAPR3", New Object() {Datos}, Me.TransAccionalSincronizarUnidadesMedidaVentaSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome unchanged to subscribers of
        ''' TransAccionalSincronizarUnidadesMedidaVentaSAPR3Completed.
        ''' </summary>
        Private Sub OnTransAccionalSincronizarUnidadesMedidaVentaSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.TransAccionalSincronizarUnidadesMedidaVentaSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransAccionalSincronizarUnidadesMedidaVentaSAPR3Completed(Me, New TransAccionalSincronizarUnidadesMedidaVentaSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same one-string request and one-string reply, under the seriales action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/TransAccionalSincronizarSerialesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TransAccionalSincronizarSerialesSAPR3(ByVal Datos As String) As String
            ' Invoke throws on failure, so callers need their own exception handling around this
            ' line.
            Dim results() As Object = Me.Invoke("TransAccionalSincronizarSerialesSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TransAccionalSincronizarSerialesSAPR3Async(ByVal Datos As String)
            Me.TransAccionalSincronizarSerialesSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState passed here is the key CancelAsync uses to abort this particular request.
        ''' </summary>
        Public Overloads Sub TransAccionalSincronizarSerialesSAPR3Async(ByVal Datos As String, ByVal userState As Object)
            If (Me.TransAccionalSincronizarSerialesSAPR3OperationCompleted Is Nothing) Then
                Me.TransAccionalSincronizarSerialesSAPR3OperationCompleted = AddressOf Me.OnTransAccionalSincronizarSerialesSAPR3OperationCompleted
            End If
            Me.InvokeAsync("TransAccionalSincronizarSerialesSAPR3", New Object() {Datos}, Me.TransAccionalSincronizarSerialesSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the seriales call.
        ''' </summary>
        Private Sub OnTransAccionalSincronizarSerialesSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.TransAccionalSincronizarSerialesSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransAccionalSincronizarSerialesSAPR3Completed(Me, New TransAccionalSincronizarSerialesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-string contract, under the barras action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/TransAccionalSincronizarBarrasSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TransAccionalSincronizarBarrasSAPR3(ByVal Datos As String) As String
            ' Blocks the caller and throws on a fault.
            Dim results() As Object = Me.Invoke("TransAccionalSincronizarBarrasSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TransAccionalSincronizarBarrasSAPR3Async(ByVal Datos As String)
            Me.TransAccionalSincronizarBarrasSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the one cached callback for every barras request made through this instance.
        ''' </summary>
        Public Overloads Sub TransAccionalSincronizarBarrasSAPR3Async(ByVal Datos As String, ByVal userState As Object)
            If (Me.TransAccionalSincronizarBarrasSAPR3OperationCompleted Is Nothing) Then
                Me.TransAccionalSincronizarBarrasSAPR3OperationCompleted = AddressOf Me.OnTransAccionalSincronizarBarrasSAPR3OperationCompleted
            End If
            Me.InvokeAsync("TransAccionalSincronizarBarrasSAPR3", New Object() {Datos}, Me.TransAccionalSincronizarBarrasSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the barras call; a cancelled request still arrives here, with Cancelled
        ''' set.
        ''' </summary>
        Private Sub OnTransAccionalSincronizarBarrasSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.TransAccionalSincronizarBarrasSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransAccionalSincronizarBarrasSAPR3Completed(Me, New TransAccionalSincronizarBarrasSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Last of the synchronization operations, with the same one-string-in, one-string-out
        ''' shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/TransAccionalSincronizarTasaCambioSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TransAccionalSincronizarTasaCambioSAPR3(ByVal Datos As String) As String
            ' The Datos string is sent as the only child of the wrapper element.
            Dim results() As Object = Me.Invoke("TransAccionalSincronizarTasaCambioSAPR3", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TransAccionalSincronizarTasaCambioSAPR3Async(ByVal Datos As String)
            Me.TransAccionalSincronizarTasaCambioSAPR3Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the tasa de cambio call in the background with the caller's userState.
        ''' </summary>
        Public Overloads Sub TransAccionalSincronizarTasaCambioSAPR3Async(ByVal Datos As String, ByVal userState As Object)
            If (Me.TransAccionalSincronizarTasaCambioSAPR3OperationCompleted Is Nothing) Then
                Me.TransAccionalSincronizarTasaCambioSAPR3OperationCompleted = AddressOf Me.OnTransAccionalSincronizarTasaCambioSAPR3OperationCompleted
            End If
            Me.InvokeAsync("TransAccionalSincronizarTasaCambioSAPR3", New Object() {Datos}, Me.TransAccionalSincronizarTasaCambioSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises TransAccionalSincronizarTasaCambioSAPR3Completed with the outcome, or does
        ''' nothing when no handler is attached.
        ''' </summary>
        Private Sub OnTransAccionalSincronizarTasaCambioSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.TransAccionalSincronizarTasaCambioSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TransAccionalSincronizarTasaCambioSAPR3Completed(Me, New TransAccionalSincronizarTasaCambioSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the inherited member by name and simply forwards to it. The base call
        ''' aborts the pending InvokeAsync request started with this same userState object, and that
        ''' request's completion then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Reports whether a URL points at a service on this machine on a non-privileged port. Only
        ''' the host and port are examined; the scheme and path play no part.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing url, or one that is the String.Empty reference, returns False before any
            ' parsing, which keeps New Uri from throwing on those inputs.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, and that
            ' exception propagates to the caller.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
