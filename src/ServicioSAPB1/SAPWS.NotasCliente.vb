' Exposes remote SOAP operations as ordinary methods on the SoapHttpClientProtocol base, callable
' either blocking or in the event-based asynchronous style. Each operation has a synchronous
' function that hands its arguments to Invoke and casts the first returned element to String or
' DataSet. It also has two Async overloads that go through InvokeAsync. The Async path creates a
' completion delegate on first use, keeps it in a per-operation field and reuses it. When the call
' finishes, that delegate's handler wraps the base class's InvokeCompletedEventArgs in an
' operation-specific argument and raises the matching Completed event. Both paths find the SOAP
' settings through the operation name string, so names, attributes and argument order must stay in
' step.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPB1
    
    Partial Public Class SAPWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for GetExistenciaSAPDevolucionSucursal, in the same shape as the
        ''' handlers below. It turns the base class's completion data into the
        ''' GetExistenciaSAPDevolucionSucursalCompleted event. It runs on the synchronization
        ''' context that was current when the call started (for example a UI thread), or on a pool
        ''' thread if there was none.
        ''' </summary>
        Private Sub OnGetExistenciaSAPDevolucionSucursalOperationCompleted(ByVal arg As Object)
            ' GetExistenciaSAPDevolucionSucursalCompletedEvent is the hidden backing field Visual
            ' Basic creates for the event, and it is Nothing while no handler is attached. In that
            ' case the result is dropped and no event args are built. Not binds more loosely than
            ' Is, so this reads Not (field Is Nothing). The test runs at completion time, so a
            ' handler attached after the call started still receives the result.
            If (Not (Me.GetExistenciaSAPDevolucionSucursalCompletedEvent) Is Nothing) Then
                ' The base class passes InvokeCompletedEventArgs as the callback state. Results
                ' holds the deserialized return values, Error holds the exception if the request
                ' failed, Cancelled tells whether CancelAsync stopped it, and UserState is the
                ' token given when the call began.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are forwarded unchanged. Failures are not rethrown here; a
                ' handler learns of them only through Error, so it should check Error and
                ' Cancelled before using the results.
                RaiseEvent GetExistenciaSAPDevolucionSucursalCompleted(Me, New GetExistenciaSAPDevolucionSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first argument is sent as the SOAPAction header, and the request and response
        ''' wrapper elements use the namespaces given. With Literal use and Wrapped style, the
        ''' parameters travel as child elements of an element named after the operation. The service
        ''' must agree on all of these for the call to be routed and its reply to be read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDevolucionesCompraIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDevolucionesCompraIntegrador(ByVal CodAlm As String, ByVal DocNum As String) As String
            ' Invoke finds the method of this class named by the string and serializes the array
            ' by position against that method's parameters. It then sends the request
            ' synchronously and returns the response values. The string must stay equal to this
            ' method's name, and the array order must follow the parameter list. Swapping CodAlm
            ' and DocNum would compile, since both are strings, but each value would go out under
            ' the other's element. A SOAP fault or transport error is thrown from here as an
            ' exception.
            Dim results() As Object = Me.Invoke("GetDevolucionesCompraIntegrador", New Object() {CodAlm, DocNum})
            ' The return value sits at index 0; there are no ByRef parameters, so nothing follows
            ' it. A missing or nil result element gives Nothing, which CType passes through as a
            ' Nothing String rather than an empty one.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with no user state, so the completion event carries Nothing in UserState
        ''' and concurrent calls cannot be told apart by it.
        ''' </summary>
        Public Overloads Sub GetDevolucionesCompraIntegradorAsync(ByVal CodAlm As String, ByVal DocNum As String)
            Me.GetDevolucionesCompraIntegradorAsync(CodAlm, DocNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the outcome arrives only through
        ''' GetDevolucionesCompraIntegradorCompleted, so callers must subscribe to see it. userState
        ''' comes back unchanged in the event args and is also the key CancelAsync uses to stop this
        ''' particular call.
        ''' </summary>
        Public Overloads Sub GetDevolucionesCompraIntegradorAsync(ByVal CodAlm As String, ByVal DocNum As String, ByVal userState As Object)
            ' The delegate field starts unset. It is created on the first asynchronous call of
            ' this operation and reused on every later one, so repeated calls do not build a new
            ' callback each time.
            If (Me.GetDevolucionesCompraIntegradorOperationCompleted Is Nothing) Then
                Me.GetDevolucionesCompraIntegradorOperationCompleted = AddressOf Me.OnGetDevolucionesCompraIntegradorOperationCompleted
            End If
            ' The operation name is the same string the synchronous method uses. This lets the
            ' base class reuse that method's SOAP attribute and parameter list to build the
            ' request, and the same positional argument rule applies.
            Me.InvokeAsync("GetDevolucionesCompraIntegrador", New Object() {CodAlm, DocNum}, Me.GetDevolucionesCompraIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Paired with the delegate stored above: it raises
        ''' GetDevolucionesCompraIntegradorCompleted, or does nothing when no handler is attached.
        ''' </summary>
        Private Sub OnGetDevolucionesCompraIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDevolucionesCompraIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args object is created only when someone listens, so an unobserved
                ' call costs no allocation here.
                RaiseEvent GetDevolucionesCompraIntegradorCompleted(Me, New GetDevolucionesCompraIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The binding matches GetDevolucionesCompraIntegrador except for the action and element
        ''' name, which let the service dispatch this as a separate operation taking only CodAlm.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDevolucionesCompraSAPB1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDevolucionesCompraSAPB1(ByVal CodAlm As String) As String
            ' The array length must equal this method's parameter count, here one element for
            ' CodAlm.
            Dim results() As Object = Me.Invoke("GetDevolucionesCompraSAPB1", New Object() {CodAlm})
            ' A reply without a result element yields Nothing here, not an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetDevolucionesCompraSAPB1Async(ByVal CodAlm As String)
            Me.GetDevolucionesCompraSAPB1Async(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation has its own delegate field and handler, so completions of this operation
        ''' raise only GetDevolucionesCompraSAPB1Completed and never reach the handlers of the other
        ''' operations.
        ''' </summary>
        Public Overloads Sub GetDevolucionesCompraSAPB1Async(ByVal CodAlm As String, ByVal userState As Object)
            ' The lazy check is not locked. Two threads starting the first call at once could each
            ' assign a delegate, but both point at the same handler, so either one works.
            If (Me.GetDevolucionesCompraSAPB1OperationCompleted Is Nothing) Then
                Me.GetDevolucionesCompraSAPB1OperationCompleted = AddressOf Me.OnGetDevolucionesCompraSAPB1OperationCompleted
            End If
            Me.InvokeAsync("GetDevolucionesCompraSAPB1", New Object() {CodAlm}, Me.GetDevolucionesCompraSAPB1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetDevolucionesCompraSAPB1Completed on the captured context, so a UI handler can
        ''' touch controls without marshalling.
        ''' </summary>
        Private Sub OnGetDevolucionesCompraSAPB1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDevolucionesCompraSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDevolucionesCompraSAPB1Completed(Me, New GetDevolucionesCompraSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation returns a DataSet rather than a String; the XML serializer rebuilds it
        ''' from the schema and rows carried in the response body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaDebitoClienteIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaDebitoClienteIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' On the wire, the element name of each argument is its parameter name, so renaming
            ' BplID in this signature changes the request the service receives.
            Dim results() As Object = Me.Invoke("GetNotaDebitoClienteIntegrador", New Object() {BplID})
            ' If the reply holds no DataSet the function returns Nothing, so callers should check
            ' it before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetNotaDebitoClienteIntegradorAsync(ByVal BplID As String)
            Me.GetNotaDebitoClienteIntegradorAsync(BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The DataSet produced by the response is reached in the handler through the event args
        ''' rather than a return value.
        ''' </summary>
        Public Overloads Sub GetNotaDebitoClienteIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            If (Me.GetNotaDebitoClienteIntegradorOperationCompleted Is Nothing) Then
                Me.GetNotaDebitoClienteIntegradorOperationCompleted = AddressOf Me.OnGetNotaDebitoClienteIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetNotaDebitoClienteIntegrador", New Object() {BplID}, Me.GetNotaDebitoClienteIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion of GetNotaDebitoClienteIntegrador; an exception during the request
        ''' shows up as a non-Nothing Error in the raised args.
        ''' </summary>
        Private Sub OnGetNotaDebitoClienteIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaDebitoClienteIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaDebitoClienteIntegradorCompleted(Me, New GetNotaDebitoClienteIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same document/literal wrapped binding; the operation takes two arguments, DocEntry and
        ''' BplID, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/BorrarNotaDebitoClienteIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarNotaDebitoClienteIntegrador(ByVal DocEntry As String, ByVal BplID As String) As String
            ' The order DocEntry then BplID mirrors the parameter list. Both values are strings,
            ' so a swap would compile and silently send each value in the other's place.
            Dim results() As Object = Me.Invoke("BorrarNotaDebitoClienteIntegrador", New Object() {DocEntry, BplID})
            ' The service's String reply, or Nothing if none came back.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BorrarNotaDebitoClienteIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String)
            Me.BorrarNotaDebitoClienteIntegradorAsync(DocEntry, BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument order in the array below must match the synchronous
        ''' BorrarNotaDebitoClienteIntegrador signature, since the request is built from that
        ''' method's metadata.
        ''' </summary>
        Public Overloads Sub BorrarNotaDebitoClienteIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String, ByVal userState As Object)
            If (Me.BorrarNotaDebitoClienteIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarNotaDebitoClienteIntegradorOperationCompleted = AddressOf Me.OnBorrarNotaDebitoClienteIntegradorOperationCompleted
            End If
            Me.InvokeAsync("BorrarNotaDebitoClienteIntegrador", New Object() {DocEntry, BplID}, Me.BorrarNotaDebitoClienteIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the finished call to BorrarNotaDebitoClienteIntegradorCompleted subscribers.
        ''' </summary>
        Private Sub OnBorrarNotaDebitoClienteIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.BorrarNotaDebitoClienteIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BorrarNotaDebitoClienteIntegradorCompleted(Me, New BorrarNotaDebitoClienteIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-argument operation keyed by DocEntry that returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaDebitoClienteSapSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaDebitoClienteSapSucursal(ByVal DocEntry As String) As System.Data.DataSet
            ' A one-element array matching the single DocEntry parameter.
            Dim results() As Object = Me.Invoke("GetNotaDebitoClienteSapSucursal", New Object() {DocEntry})
            ' Nothing when the response carries no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetNotaDebitoClienteSapSucursalAsync(ByVal DocEntry As String)
            Me.GetNotaDebitoClienteSapSucursalAsync(DocEntry, Nothing)
        End Sub
        
        ''' <summary>
        ''' The pattern is unchanged: set the delegate once, then start the request and return
        ''' immediately.
        ''' </summary>
        Public Overloads Sub GetNotaDebitoClienteSapSucursalAsync(ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetNotaDebitoClienteSapSucursalOperationCompleted Is Nothing) Then
                Me.GetNotaDebitoClienteSapSucursalOperationCompleted = AddressOf Me.OnGetNotaDebitoClienteSapSucursalOperationCompleted
            End If
            Me.InvokeAsync("GetNotaDebitoClienteSapSucursal", New Object() {DocEntry}, Me.GetNotaDebitoClienteSapSucursalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetNotaDebitoClienteSapSucursalCompleted only when a handler is attached at
        ''' completion time.
        ''' </summary>
        Private Sub OnGetNotaDebitoClienteSapSucursalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaDebitoClienteSapSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaDebitoClienteSapSucursalCompleted(Me, New GetNotaDebitoClienteSapSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two-argument operation whose order is CodAlm then DocEntry. This differs from the Borrar
        ''' operations, which put DocEntry first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaDebitoClientePorCompraGenerico", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaDebitoClientePorCompraGenerico(ByVal CodAlm As String, ByVal DocEntry As String) As String
            ' CodAlm goes first and DocEntry second, as in the signature; the service reads them
            ' by element name, and those names come from the parameters.
            Dim results() As Object = Me.Invoke("GetNotaDebitoClientePorCompraGenerico", New Object() {CodAlm, DocEntry})
            ' String result, or Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNotaDebitoClientePorCompraGenericoAsync(ByVal CodAlm As String, ByVal DocEntry As String)
            Me.GetNotaDebitoClientePorCompraGenericoAsync(CodAlm, DocEntry, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState can be any object; it is only carried through to the completion event and to
        ''' CancelAsync matching.
        ''' </summary>
        Public Overloads Sub GetNotaDebitoClientePorCompraGenericoAsync(ByVal CodAlm As String, ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetNotaDebitoClientePorCompraGenericoOperationCompleted Is Nothing) Then
                Me.GetNotaDebitoClientePorCompraGenericoOperationCompleted = AddressOf Me.OnGetNotaDebitoClientePorCompraGenericoOperationCompleted
            End If
            Me.InvokeAsync("GetNotaDebitoClientePorCompraGenerico", New Object() {CodAlm, DocEntry}, Me.GetNotaDebitoClientePorCompraGenericoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion of GetNotaDebitoClientePorCompraGenerico for its subscribers.
        ''' </summary>
        Private Sub OnGetNotaDebitoClientePorCompraGenericoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaDebitoClientePorCompraGenericoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaDebitoClientePorCompraGenericoCompleted(Me, New GetNotaDebitoClientePorCompraGenericoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only CodAlm, unlike GetNotaDebitoClientePorCompraGenerico, which also needs
        ''' DocEntry.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaDebitoClientePorCompraIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaDebitoClientePorCompraIntegrador(ByVal CodAlm As String) As String
            ' A one-element array for CodAlm.
            Dim results() As Object = Me.Invoke("GetNotaDebitoClientePorCompraIntegrador", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNotaDebitoClientePorCompraIntegradorAsync(ByVal CodAlm As String)
            Me.GetNotaDebitoClientePorCompraIntegradorAsync(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the cached delegate after the first call of this operation.
        ''' </summary>
        Public Overloads Sub GetNotaDebitoClientePorCompraIntegradorAsync(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetNotaDebitoClientePorCompraIntegradorOperationCompleted Is Nothing) Then
                Me.GetNotaDebitoClientePorCompraIntegradorOperationCompleted = AddressOf Me.OnGetNotaDebitoClientePorCompraIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetNotaDebitoClientePorCompraIntegrador", New Object() {CodAlm}, Me.GetNotaDebitoClientePorCompraIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetNotaDebitoClientePorCompraIntegradorCompleted with the results, error, cancel
        ''' flag and user state unchanged.
        ''' </summary>
        Private Sub OnGetNotaDebitoClientePorCompraIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaDebitoClientePorCompraIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaDebitoClientePorCompraIntegradorCompleted(Me, New GetNotaDebitoClientePorCompraIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes BplID and returns a DataSet, the same shape as GetNotaDebitoClienteIntegrador but
        ''' under its own action and element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaCreditoClienteIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaCreditoClienteIntegrador(ByVal BplID As String) As System.Data.DataSet
            ' The request carries only BplID.
            Dim results() As Object = Me.Invoke("GetNotaCreditoClienteIntegrador", New Object() {BplID})
            ' Callers must handle a Nothing DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetNotaCreditoClienteIntegradorAsync(ByVal BplID As String)
            Me.GetNotaCreditoClienteIntegradorAsync(BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Subscribe to GetNotaCreditoClienteIntegradorCompleted before calling, because the result
        ''' is dropped if no handler is attached when the call completes.
        ''' </summary>
        Public Overloads Sub GetNotaCreditoClienteIntegradorAsync(ByVal BplID As String, ByVal userState As Object)
            If (Me.GetNotaCreditoClienteIntegradorOperationCompleted Is Nothing) Then
                Me.GetNotaCreditoClienteIntegradorOperationCompleted = AddressOf Me.OnGetNotaCreditoClienteIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetNotaCreditoClienteIntegrador", New Object() {BplID}, Me.GetNotaCreditoClienteIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetNotaCreditoClienteIntegrador.
        ''' </summary>
        Private Sub OnGetNotaCreditoClienteIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaCreditoClienteIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaCreditoClienteIntegradorCompleted(Me, New GetNotaCreditoClienteIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DocEntry then BplID, the same argument order as BorrarNotaDebitoClienteIntegrador.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/BorrarNotaCreditoClienteIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarNotaCreditoClienteIntegrador(ByVal DocEntry As String, ByVal BplID As String) As String
            ' Order must follow the signature: DocEntry first, BplID second.
            Dim results() As Object = Me.Invoke("BorrarNotaCreditoClienteIntegrador", New Object() {DocEntry, BplID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BorrarNotaCreditoClienteIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String)
            Me.BorrarNotaCreditoClienteIntegradorAsync(DocEntry, BplID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares no state with the other operations except the base class connection settings such
        ''' as Url.
        ''' </summary>
        Public Overloads Sub BorrarNotaCreditoClienteIntegradorAsync(ByVal DocEntry As String, ByVal BplID As String, ByVal userState As Object)
            If (Me.BorrarNotaCreditoClienteIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarNotaCreditoClienteIntegradorOperationCompleted = AddressOf Me.OnBorrarNotaCreditoClienteIntegradorOperationCompleted
            End If
            Me.InvokeAsync("BorrarNotaCreditoClienteIntegrador", New Object() {DocEntry, BplID}, Me.BorrarNotaCreditoClienteIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards BorrarNotaCreditoClienteIntegrador completion to its event.
        ''' </summary>
        Private Sub OnBorrarNotaCreditoClienteIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.BorrarNotaCreditoClienteIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BorrarNotaCreditoClienteIntegradorCompleted(Me, New BorrarNotaCreditoClienteIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes DocEntry and returns a DataSet, the same parameter shape as
        ''' GetNotaDebitoClienteSapSucursal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciaSAPDevolucionNotaCreditoClienteSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaSAPDevolucionNotaCreditoClienteSucursal(ByVal DocEntry As String) As System.Data.DataSet
            ' One-element array holding DocEntry.
            Dim results() As Object = Me.Invoke("GetExistenciaSAPDevolucionNotaCreditoClienteSucursal", New Object() {DocEntry})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetExistenciaSAPDevolucionNotaCreditoClienteSucursalAsync(ByVal DocEntry As String)
            Me.GetExistenciaSAPDevolucionNotaCreditoClienteSucursalAsync(DocEntry, Nothing)
        End Sub
        
        ''' <summary>
        ''' The operation's long name appears in both the delegate field and the InvokeAsync string.
        ''' Renaming the synchronous method means updating this string too, or the base class cannot
        ''' find the metadata.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPDevolucionNotaCreditoClienteSucursalAsync(ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetExistenciaSAPDevolucionNotaCreditoClienteSucursalOperationCompleted Is Nothing) Then
                Me.GetExistenciaSAPDevolucionNotaCreditoClienteSucursalOperationCompleted = AddressOf Me.OnGetExistenciaSAPDevolucionNotaCreditoClienteSucursalOperationCompleted
            End If
            Me.InvokeAsync("GetExistenciaSAPDevolucionNotaCreditoClienteSucursal", New Object() {DocEntry}, Me.GetExistenciaSAPDevolucionNotaCreditoClienteSucursalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetExistenciaSAPDevolucionNotaCreditoClienteSucursalCompleted only when it has
        ''' subscribers.
        ''' </summary>
        Private Sub OnGetExistenciaSAPDevolucionNotaCreditoClienteSucursalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetExistenciaSAPDevolucionNotaCreditoClienteSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExistenciaSAPDevolucionNotaCreditoClienteSucursalCompleted(Me, New GetExistenciaSAPDevolucionNotaCreditoClienteSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Arguments are CodAlm then DocEntry, and the reply is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaCreditoClienteAuditoriaIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaCreditoClienteAuditoriaIntegrador(ByVal CodAlm As String, ByVal DocEntry As String) As String
            ' The values are serialized in the order CodAlm, DocEntry to match the parameter list.
            Dim results() As Object = Me.Invoke("GetNotaCreditoClienteAuditoriaIntegrador", New Object() {CodAlm, DocEntry})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNotaCreditoClienteAuditoriaIntegradorAsync(ByVal CodAlm As String, ByVal DocEntry As String)
            Me.GetNotaCreditoClienteAuditoriaIntegradorAsync(CodAlm, DocEntry, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts GetNotaCreditoClienteAuditoriaIntegrador without blocking.
        ''' </summary>
        Public Overloads Sub GetNotaCreditoClienteAuditoriaIntegradorAsync(ByVal CodAlm As String, ByVal DocEntry As String, ByVal userState As Object)
            If (Me.GetNotaCreditoClienteAuditoriaIntegradorOperationCompleted Is Nothing) Then
                Me.GetNotaCreditoClienteAuditoriaIntegradorOperationCompleted = AddressOf Me.OnGetNotaCreditoClienteAuditoriaIntegradorOperationCompleted
            End If
            Me.InvokeAsync("GetNotaCreditoClienteAuditoriaIntegrador", New Object() {CodAlm, DocEntry}, Me.GetNotaCreditoClienteAuditoriaIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetNotaCreditoClienteAuditoriaIntegrador.
        ''' </summary>
        Private Sub OnGetNotaCreditoClienteAuditoriaIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaCreditoClienteAuditoriaIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaCreditoClienteAuditoriaIntegradorCompleted(Me, New GetNotaCreditoClienteAuditoriaIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only CodAlm and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaCreditoClienteSAPB1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaCreditoClienteSAPB1(ByVal CodAlm As String) As String
            ' A one-element array for CodAlm.
            Dim results() As Object = Me.Invoke("GetNotaCreditoClienteSAPB1", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNotaCreditoClienteSAPB1Async(ByVal CodAlm As String)
            Me.GetNotaCreditoClienteSAPB1Async(CodAlm, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as the other operations.
        ''' </summary>
        Public Overloads Sub GetNotaCreditoClienteSAPB1Async(ByVal CodAlm As String, ByVal userState As Object)
            If (Me.GetNotaCreditoClienteSAPB1OperationCompleted Is Nothing) Then
                Me.GetNotaCreditoClienteSAPB1OperationCompleted = AddressOf Me.OnGetNotaCreditoClienteSAPB1OperationCompleted
            End If
            Me.InvokeAsync("GetNotaCreditoClienteSAPB1", New Object() {CodAlm}, Me.GetNotaCreditoClienteSAPB1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetNotaCreditoClienteSAPB1Completed.
        ''' </summary>
        Private Sub OnGetNotaCreditoClienteSAPB1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaCreditoClienteSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaCreditoClienteSAPB1Completed(Me, New GetNotaCreditoClienteSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation in this set with no parameters: the request is just the empty wrapper
        ''' element, and the reply is a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntregaIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntregaIntegrador() As System.Data.DataSet
            ' New Object(-1) {} declares an array with upper bound -1, which means zero elements.
            ' That matches the empty parameter list of this method.
            Dim results() As Object = Me.Invoke("GetEntregaIntegrador", New Object(-1) {})
            ' Nothing if the reply carries no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Here the shorter overload takes no arguments at all. It is not a data value but simply
        ''' omits the user state.
        ''' </summary>
        Public Overloads Sub GetEntregaIntegradorAsync()
            Me.GetEntregaIntegradorAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' In this overload the single parameter is userState, not request data, which differs from
        ''' the one-parameter overloads of the other operations.
        ''' </summary>
        Public Overloads Sub GetEntregaIntegradorAsync(ByVal userState As Object)
            If (Me.GetEntregaIntegradorOperationCompleted Is Nothing) Then
                Me.GetEntregaIntegradorOperationCompleted = AddressOf Me.OnGetEntregaIntegradorOperationCompleted
            End If
            ' The same empty array is passed, so the asynchronous request matches the synchronous
            ' one.
            Me.InvokeAsync("GetEntregaIntegrador", New Object(-1) {}, Me.GetEntregaIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards GetEntregaIntegrador completion, with the DataSet inside Results.
        ''' </summary>
        Private Sub OnGetEntregaIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEntregaIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntregaIntegradorCompleted(Me, New GetEntregaIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes DocEntry and Modelo, in that order, and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetURLSucursalDocumento", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetURLSucursalDocumento(ByVal DocEntry As String, ByVal Modelo As String) As System.Data.DataSet
            ' DocEntry then Modelo, matching the signature. Both are strings, so a swap would
            ' compile but send mismatched values.
            Dim results() As Object = Me.Invoke("GetURLSucursalDocumento", New Object() {DocEntry, Modelo})
            ' Callers should test for Nothing before use.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetURLSucursalDocumentoAsync(ByVal DocEntry As String, ByVal Modelo As String)
            Me.GetURLSucursalDocumentoAsync(DocEntry, Modelo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument order in the InvokeAsync array must match the synchronous
        ''' GetURLSucursalDocumento method.
        ''' </summary>
        Public Overloads Sub GetURLSucursalDocumentoAsync(ByVal DocEntry As String, ByVal Modelo As String, ByVal userState As Object)
            If (Me.GetURLSucursalDocumentoOperationCompleted Is Nothing) Then
                Me.GetURLSucursalDocumentoOperationCompleted = AddressOf Me.OnGetURLSucursalDocumentoOperationCompleted
            End If
            Me.InvokeAsync("GetURLSucursalDocumento", New Object() {DocEntry, Modelo}, Me.GetURLSucursalDocumentoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetURLSucursalDocumentoCompleted when handlers exist; otherwise the completed
        ''' result is discarded.
        ''' </summary>
        Private Sub OnGetURLSucursalDocumentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetURLSucursalDocumentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetURLSucursalDocumentoCompleted(Me, New GetURLSucursalDocumentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
