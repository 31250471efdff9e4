' Exposes a set of remote SOAP operations as methods of this client proxy, each in a blocking form
' and an event-based asynchronous form. The blocking function packs its arguments into an object
' array, passes it with the operation name to the inherited Invoke, and casts the first element of
' the reply to a String or a DataSet. Each asynchronous overload lazily creates a per-operation
' callback delegate and hands the same array to InvokeAsync. The matching private handler then
' wraps the framework's InvokeCompletedEventArgs in a typed args object and raises that
' operation's Completed event, so a handler must be attached before the call finishes or the
' outcome is discarded.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the DeleteMotivoDescuentos asynchronous call. Its parameter is
        ''' typed Object to fit the SendOrPostCallback signature that InvokeAsync expects, and the
        ''' framework passes an InvokeCompletedEventArgs in it.
        ''' </summary>
        Private Sub OnDeleteMotivoDescuentosOperationCompleted(ByVal arg As Object)
            ' DeleteMotivoDescuentosCompletedEvent is the hidden backing field that Visual Basic
            ' creates for the DeleteMotivoDescuentosCompleted event. It is Nothing while no
            ' handler is attached, and in that case the result is dropped without building an args
            ' object that nobody would read.
            If (Not (Me.DeleteMotivoDescuentosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the reply values, with index 0 as the operation's return value.
                ' Error carries any exception from the call instead of it being thrown. Cancelled
                ' reports a CancelAsync, and UserState returns the token the caller supplied so
                ' that concurrent calls can be told apart.
                RaiseEvent DeleteMotivoDescuentosCompleted(Me, New DeleteMotivoDescuentosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute supplies the SOAPAction value and the namespaces of the request and
        ''' response wrapper elements. With Literal use and Wrapped style, the arguments travel as
        ''' child elements of an element named after the operation, and the reply is read from the
        ''' matching response wrapper, so editing any of these values changes the messages on the
        ''' wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextIdMotivosCambioPrecio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextIdMotivosCambioPrecio() As String
            ' New Object(-1) {} declares an array whose upper bound is -1, which gives zero
            ' elements, because this operation takes no arguments. Invoke finds the operation's
            ' metadata by this name string, so the string has to match a method of this class that
            ' carries the SOAP attribute.
            Dim results() As Object = Me.Invoke("GetNextIdMotivosCambioPrecio", New Object(-1) {})
            ' Invoke blocks until the reply arrives and throws if the service returns a SOAP fault
            ' or the transport fails. Element 0 of the returned array is the return value, and
            ' CType turns it into a String; a Nothing value stays Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with a Nothing user state. Several such calls can be pending at once,
        ''' but their completions carry no token that tells them apart.
        ''' </summary>
        Public Overloads Sub GetNextIdMotivosCambioPrecioAsync()
            Me.GetNextIdMotivosCambioPrecioAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextIdMotivosCambioPrecioAsync(ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and kept in a field.
            ' Every later call of this operation reuses it, so every completion runs through
            ' OnGetNextIdMotivosCambioPrecioOperationCompleted.
            If (Me.GetNextIdMotivosCambioPrecioOperationCompleted Is Nothing) Then
                Me.GetNextIdMotivosCambioPrecioOperationCompleted = AddressOf Me.OnGetNextIdMotivosCambioPrecioOperationCompleted
            End If
            ' InvokeAsync returns at once while the request runs in the background, and it later
            ' invokes the delegate with the outcome. A non-Nothing userState that another pending
            ' call of this proxy is still using makes it throw ArgumentException, so concurrent
            ' calls need distinct tokens.
            Me.InvokeAsync("GetNextIdMotivosCambioPrecio", New Object(-1) {}, Me.GetNextIdMotivosCambioPrecioOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the GetNextIdMotivosCambioPrecio request ends. In the event-based pattern this
        ''' runs through the synchronization context captured when the call started, so a UI handler
        ''' can normally update controls directly.
        ''' </summary>
        Private Sub OnGetNextIdMotivosCambioPrecioOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextIdMotivosCambioPrecioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises the event. Handlers should check Error
                ' and Cancelled before using the result, since Results may not hold a valid value
                ' in those cases.
                RaiseEvent GetNextIdMotivosCambioPrecioCompleted(Me, New GetNextIdMotivosCambioPrecioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the rows for a single code. The reply is deserialized into a new DataSet for
        ''' each call, so changes the caller makes to it stay local until they are sent back through
        ''' another operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosCambioPrecioById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosCambioPrecioById(ByVal CodigoMotivo As String) As System.Data.DataSet
            ' The array has one element, and its position maps to the CodigoMotivo parameter.
            ' Arguments are matched by position, not by name, so reordering the array would send a
            ' value under the wrong element.
            Dim results() As Object = Me.Invoke("GetMotivosCambioPrecioById", New Object() {CodigoMotivo})
            ' The cast assumes the service replied with a DataSet. If the response element is
            ' absent, the result is Nothing, and the caller must check for it before reading any
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMotivosCambioPrecioByIdAsync(ByVal CodigoMotivo As String)
            ' Forwards to the two-argument overload with a Nothing state, so both entry points
            ' share one code path and one callback delegate.
            Me.GetMotivosCambioPrecioByIdAsync(CodigoMotivo, Nothing)
        End Sub
        
        ''' <summary>
        ''' CodigoMotivo is placed in the argument array when the call starts. Changing the caller's
        ''' variable afterwards does not affect the request that is already running.
        ''' </summary>
        Public Overloads Sub GetMotivosCambioPrecioByIdAsync(ByVal CodigoMotivo As String, ByVal userState As Object)
            If (Me.GetMotivosCambioPrecioByIdOperationCompleted Is Nothing) Then
                Me.GetMotivosCambioPrecioByIdOperationCompleted = AddressOf Me.OnGetMotivosCambioPrecioByIdOperationCompleted
            End If
            ' The same operation name and argument layout as the blocking form are passed here.
            ' Keeping the two in step ensures that both forms send identical messages.
            Me.InvokeAsync("GetMotivosCambioPrecioById", New Object() {CodigoMotivo}, Me.GetMotivosCambioPrecioByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMotivosCambioPrecioByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivosCambioPrecioByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object receives the same four pieces of state for every
                ' operation. Only the type of the result differs, here the DataSet from the
                ' GetMotivosCambioPrecioById reply.
                RaiseEvent GetMotivosCambioPrecioByIdCompleted(Me, New GetMotivosCambioPrecioByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a new record to the service and returns whatever String the service answers. This
        ''' proxy does not interpret that String, so any success or failure meaning has to be read
        ''' by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertarMotivosCambioPrecio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertarMotivosCambioPrecio(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal Bloqueado As Boolean, ByVal usuario As String) As String
            ' The four values are sent in the order CodigoMotivo, NombreMotivo, Bloqueado,
            ' usuario. Bloqueado is boxed into the Object array and serialized as an XML boolean,
            ' so a True value travels as the text "true".
            Dim results() As Object = Me.Invoke("InsertarMotivosCambioPrecio", New Object() {CodigoMotivo, NombreMotivo, Bloqueado, usuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertarMotivosCambioPrecioAsync(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal Bloqueado As Boolean, ByVal usuario As String)
            ' Forwards to the five-argument overload with a Nothing state, passing all four values
            ' in unchanged order.
            Me.InsertarMotivosCambioPrecioAsync(CodigoMotivo, NombreMotivo, Bloqueado, usuario, Nothing)
        End Sub
        
        Public Overloads Sub InsertarMotivosCambioPrecioAsync(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal Bloqueado As Boolean, ByVal usuario As String, ByVal userState As Object)
            If (Me.InsertarMotivosCambioPrecioOperationCompleted Is Nothing) Then
                Me.InsertarMotivosCambioPrecioOperationCompleted = AddressOf Me.OnInsertarMotivosCambioPrecioOperationCompleted
            End If
            ' The argument array here must match the one in InsertarMotivosCambioPrecio element
            ' for element. A field added to one form but not to the other would make the two calls
            ' send different messages.
            Me.InvokeAsync("InsertarMotivosCambioPrecio", New Object() {CodigoMotivo, NombreMotivo, Bloqueado, usuario}, Me.InsertarMotivosCambioPrecioOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertarMotivosCambioPrecioOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertarMotivosCambioPrecioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised even when the server rejected the insert with a fault. In
                ' that case the fault is in Error, not Results, and handlers must check it before
                ' reading the returned String.
                RaiseEvent InsertarMotivosCambioPrecioCompleted(Me, New InsertarMotivosCambioPrecioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a deletion request for one code and returns the service's String reply. Nothing on
        ''' this side checks whether the code existed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteMotivoCambioPrecio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMotivoCambioPrecio(ByVal CodigoMotivo As String) As String
            ' A single-element array carries CodigoMotivo. An empty or Nothing code is still sent,
            ' and any validation happens only on the service side.
            Dim results() As Object = Me.Invoke("DeleteMotivoCambioPrecio", New Object() {CodigoMotivo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteMotivoCambioPrecioAsync(ByVal CodigoMotivo As String)
            Me.DeleteMotivoCambioPrecioAsync(CodigoMotivo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is checked for Nothing on every call but assigned only once. After
        ''' the first call, each request reuses the same delegate instance.
        ''' </summary>
        Public Overloads Sub DeleteMotivoCambioPrecioAsync(ByVal CodigoMotivo As String, ByVal userState As Object)
            If (Me.DeleteMotivoCambioPrecioOperationCompleted Is Nothing) Then
                Me.DeleteMotivoCambioPrecioOperationCompleted = AddressOf Me.OnDeleteMotivoCambioPrecioOperationCompleted
            End If
            ' The request is queued with the shared delegate and the caller's token. The matching
            ' completion later reports this same token in UserState.
            Me.InvokeAsync("DeleteMotivoCambioPrecio", New Object() {CodigoMotivo}, Me.DeleteMotivoCambioPrecioOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteMotivoCambioPrecioOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteMotivoCambioPrecioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers attached after the request was started but before it finished still
                ' receive this event, because the backing field is read at completion time and not
                ' at start time.
                RaiseEvent DeleteMotivoCambioPrecioCompleted(Me, New DeleteMotivoCambioPrecioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks the service for the next code value as a String. The proxy does not reserve or
        ''' cache that value, so two callers can receive the same answer if the service allows it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextIdMotivosNC", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextIdMotivosNC() As String
            ' No arguments are sent, so a zero-element array is passed to Invoke.
            Dim results() As Object = Me.Invoke("GetNextIdMotivosNC", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the one-argument overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetNextIdMotivosNCAsync()
            Me.GetNextIdMotivosNCAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextIdMotivosNCAsync(ByVal userState As Object)
            If (Me.GetNextIdMotivosNCOperationCompleted Is Nothing) Then
                Me.GetNextIdMotivosNCOperationCompleted = AddressOf Me.OnGetNextIdMotivosNCOperationCompleted
            End If
            ' The empty argument array mirrors the one in GetNextIdMotivosNC, so both forms send
            ' the same empty wrapper element.
            Me.InvokeAsync("GetNextIdMotivosNC", New Object(-1) {}, Me.GetNextIdMotivosNCOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextIdMotivosNCOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextIdMotivosNCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object receives the reply values as they are. The event args
                ' class decides how Results(0) is exposed to handlers.
                RaiseEvent GetNextIdMotivosNCCompleted(Me, New GetNextIdMotivosNCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the service's rows for one code as a DataSet. The layout of its tables and
        ''' columns is defined by the service reply, not by this proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosNCById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosNCById(ByVal CodigoMotivo As String) As System.Data.DataSet
            ' CodigoMotivo is the only element and maps to the operation's single parameter.
            Dim results() As Object = Me.Invoke("GetMotivosNCById", New Object() {CodigoMotivo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMotivosNCByIdAsync(ByVal CodigoMotivo As String)
            ' Forwards to the overload that also takes a userState, passing Nothing.
            Me.GetMotivosNCByIdAsync(CodigoMotivo, Nothing)
        End Sub
        
        Public Overloads Sub GetMotivosNCByIdAsync(ByVal CodigoMotivo As String, ByVal userState As Object)
            If (Me.GetMotivosNCByIdOperationCompleted Is Nothing) Then
                Me.GetMotivosNCByIdOperationCompleted = AddressOf Me.OnGetMotivosNCByIdOperationCompleted
            End If
            ' Starts the background request with the lazily created callback for this operation.
            Me.InvokeAsync("GetMotivosNCById", New Object() {CodigoMotivo}, Me.GetMotivosNCByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMotivosNCByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivosNCByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetMotivosNCByIdCompleted with the caller's token from UserState, so a
                ' form that issued several lookups can match each reply to its request.
                RaiseEvent GetMotivosNCByIdCompleted(Me, New GetMotivosNCByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends four values to the service and returns its String reply. The Boolean here is named
        ''' Activo, unlike Bloqueado in InsertarMotivosCambioPrecio, so callers should pass the
        ''' value matching this operation's own parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertarMotivosNC", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertarMotivosNC(ByVal CodigoMotivo As String, ByVal Descripcion As String, ByVal Activo As Boolean, ByVal usuario As String) As String
            ' The array order CodigoMotivo, Descripcion, Activo, usuario must match the parameter
            ' order of this method, because Invoke maps array positions to the parameters declared
            ' on it.
            Dim results() As Object = Me.Invoke("InsertarMotivosNC", New Object() {CodigoMotivo, Descripcion, Activo, usuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertarMotivosNCAsync(ByVal CodigoMotivo As String, ByVal Descripcion As String, ByVal Activo As Boolean, ByVal usuario As String)
            ' Forwards with a Nothing user state, keeping the four values in the same order.
            Me.InsertarMotivosNCAsync(CodigoMotivo, Descripcion, Activo, usuario, Nothing)
        End Sub
        
        Public Overloads Sub InsertarMotivosNCAsync(ByVal CodigoMotivo As String, ByVal Descripcion As String, ByVal Activo As Boolean, ByVal usuario As String, ByVal userState As Object)
            If (Me.InsertarMotivosNCOperationCompleted Is Nothing) Then
                Me.InsertarMotivosNCOperationCompleted = AddressOf Me.OnInsertarMotivosNCOperationCompleted
            End If
            ' The asynchronous form sends the same four-element array as the blocking
            ' InsertarMotivosNC.
            Me.InvokeAsync("InsertarMotivosNC", New Object() {CodigoMotivo, Descripcion, Activo, usuario}, Me.InsertarMotivosNCOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertarMotivosNCOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertarMotivosNCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set when the service faults. The typed event still fires, so a handler
                ' that ignores Error can treat a failed insert as a success.
                RaiseEvent InsertarMotivosNCCompleted(Me, New InsertarMotivosNCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Requests deletion of one code and returns the service's String reply unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteMotivoNC", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMotivoNC(ByVal CodigoMotivo As String) As String
            ' Invoke throws on a SOAP fault, so callers of this blocking form need a Try block to
            ' handle rejected deletions.
            Dim results() As Object = Me.Invoke("DeleteMotivoNC", New Object() {CodigoMotivo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteMotivoNCAsync(ByVal CodigoMotivo As String)
            ' Forwards to the two-argument overload with a Nothing user state.
            Me.DeleteMotivoNCAsync(CodigoMotivo, Nothing)
        End Sub
        
        Public Overloads Sub DeleteMotivoNCAsync(ByVal CodigoMotivo As String, ByVal userState As Object)
            If (Me.DeleteMotivoNCOperationCompleted Is Nothing) Then
                Me.DeleteMotivoNCOperationCompleted = AddressOf Me.OnDeleteMotivoNCOperationCompleted
            End If
            ' The asynchronous form does not throw for a fault. The fault instead arrives later in
            ' the Error property of the completion args.
            Me.InvokeAsync("DeleteMotivoNC", New Object() {CodigoMotivo}, Me.DeleteMotivoNCOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteMotivoNCOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteMotivoNCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises DeleteMotivoNCCompleted only if at least one handler is attached when the
                ' request finishes.
                RaiseEvent DeleteMotivoNCCompleted(Me, New DeleteMotivoNCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a single String named Caso and returns the rows the service picks for it. The
        ''' proxy passes Caso through without checking it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosAjuste", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosAjuste(ByVal Caso As String) As System.Data.DataSet
            ' With Caso as the only element, a Nothing value is still placed in the array, and the
            ' serializer decides how the missing value appears in the request.
            Dim results() As Object = Me.Invoke("GetMotivosAjuste", New Object() {Caso})
            ' The reply is cast to a DataSet, and the caller should expect Nothing if the response
            ' carries no value.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMotivosAjusteAsync(ByVal Caso As String)
            ' Forwards with a Nothing user state.
            Me.GetMotivosAjusteAsync(Caso, Nothing)
        End Sub
        
        Public Overloads Sub GetMotivosAjusteAsync(ByVal Caso As String, ByVal userState As Object)
            If (Me.GetMotivosAjusteOperationCompleted Is Nothing) Then
                Me.GetMotivosAjusteOperationCompleted = AddressOf Me.OnGetMotivosAjusteOperationCompleted
            End If
            ' Queues the GetMotivosAjuste request, with the Caso value captured into a new array
            ' at this moment.
            Me.InvokeAsync("GetMotivosAjuste", New Object() {Caso}, Me.GetMotivosAjusteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMotivosAjusteOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivosAjusteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the DataSet reply from Results along with Error, Cancelled
                ' and UserState.
                RaiseEvent GetMotivosAjusteCompleted(Me, New GetMotivosAjusteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns a DataSet. The operation name GetMotivosAjusteALl, with
        ''' its mixed case, is used exactly as written in the SOAPAction, in the Invoke string and
        ''' in the method name, so all three stay in step.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosAjusteALl", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosAjusteALl() As System.Data.DataSet
            ' Invoke matches the name string exactly, so writing "GetMotivosAjusteAll" here would
            ' fail to find the method metadata.
            Dim results() As Object = Me.Invoke("GetMotivosAjusteALl", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMotivosAjusteALlAsync()
            ' Forwards to the overload with a userState, passing Nothing.
            Me.GetMotivosAjusteALlAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetMotivosAjusteALlAsync(ByVal userState As Object)
            If (Me.GetMotivosAjusteALlOperationCompleted Is Nothing) Then
                Me.GetMotivosAjusteALlOperationCompleted = AddressOf Me.OnGetMotivosAjusteALlOperationCompleted
            End If
            ' Sends an empty argument array, mirroring the blocking form.
            Me.InvokeAsync("GetMotivosAjusteALl", New Object(-1) {}, Me.GetMotivosAjusteALlOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMotivosAjusteALlOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivosAjusteALlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the completion event with the DataSet reply wrapped in
                ' GetMotivosAjusteALlCompletedEventArgs.
                RaiseEvent GetMotivosAjusteALlCompleted(Me, New GetMotivosAjusteALlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one String named Motivo, not CodigoMotivo as in the other lookups, and returns a
        ''' DataSet. The element name on the wire follows this parameter name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCuentaContableMotivoAjuste", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCuentaContableMotivoAjuste(ByVal Motivo As String) As System.Data.DataSet
            ' Motivo is the only array element and maps to the method's single parameter.
            Dim results() As Object = Me.Invoke("GetCuentaContableMotivoAjuste", New Object() {Motivo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCuentaContableMotivoAjusteAsync(ByVal Motivo As String)
            ' Forwards with a Nothing user state.
            Me.GetCuentaContableMotivoAjusteAsync(Motivo, Nothing)
        End Sub
        
        Public Overloads Sub GetCuentaContableMotivoAjusteAsync(ByVal Motivo As String, ByVal userState As Object)
            If (Me.GetCuentaContableMotivoAjusteOperationCompleted Is Nothing) Then
                Me.GetCuentaContableMotivoAjusteOperationCompleted = AddressOf Me.OnGetCuentaContableMotivoAjusteOperationCompleted
            End If
            ' Starts the background request with the cached callback delegate for this operation.
            Me.InvokeAsync("GetCuentaContableMotivoAjuste", New Object() {Motivo}, Me.GetCuentaContableMotivoAjusteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCuentaContableMotivoAjusteOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCuentaContableMotivoAjusteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Reports the result, error, cancel flag and token of the
                ' GetCuentaContableMotivoAjuste call to any attached handlers.
                RaiseEvent GetCuentaContableMotivoAjusteCompleted(Me, New GetCuentaContableMotivoAjusteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the next code value as a String, following the same pattern as the other
        ''' GetNextId operations but as a separate service operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextIdMotivosAjusteInv", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextIdMotivosAjusteInv() As String
            ' A zero-element array is passed because the operation declares no parameters.
            Dim results() As Object = Me.Invoke("GetNextIdMotivosAjusteInv", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNextIdMotivosAjusteInvAsync()
            ' Forwards with a Nothing user state.
            Me.GetNextIdMotivosAjusteInvAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextIdMotivosAjusteInvAsync(ByVal userState As Object)
            If (Me.GetNextIdMotivosAjusteInvOperationCompleted Is Nothing) Then
                Me.GetNextIdMotivosAjusteInvOperationCompleted = AddressOf Me.OnGetNextIdMotivosAjusteInvOperationCompleted
            End If
            ' Queues the request. The caller learns the value only through
            ' GetNextIdMotivosAjusteInvCompleted, not from this Sub, which returns nothing.
            Me.InvokeAsync("GetNextIdMotivosAjusteInv", New Object(-1) {}, Me.GetNextIdMotivosAjusteInvOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextIdMotivosAjusteInvOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextIdMotivosAjusteInvCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the String reply through the typed args after checking Error
                ' and Cancelled.
                RaiseEvent GetNextIdMotivosAjusteInvCompleted(Me, New GetNextIdMotivosAjusteInvCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the rows for one code as a DataSet. The operation is named
        ''' GetMotivosAjusInvById, and that spelling is used the same way in the attribute, the
        ''' Invoke string and the method name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosAjusInvById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosAjusInvById(ByVal CodigoMotivo As String) As System.Data.DataSet
            ' A one-element array carries CodigoMotivo in the first parameter position.
            Dim results() As Object = Me.Invoke("GetMotivosAjusInvById", New Object() {CodigoMotivo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMotivosAjusInvByIdAsync(ByVal CodigoMotivo As String)
            ' Forwards with a Nothing user state.
            Me.GetMotivosAjusInvByIdAsync(CodigoMotivo, Nothing)
        End Sub
        
        Public Overloads Sub GetMotivosAjusInvByIdAsync(ByVal CodigoMotivo As String, ByVal userState As Object)
            If (Me.GetMotivosAjusInvByIdOperationCompleted Is Nothing) Then
                Me.GetMotivosAjusInvByIdOperationCompleted = AddressOf Me.OnGetMotivosAjusInvByIdOperationCompleted
            End If
            ' Starts the lookup in the background with the operation's cached callback.
            Me.InvokeAsync("GetMotivosAjusInvById", New Object() {CodigoMotivo}, Me.GetMotivosAjusInvByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMotivosAjusInvByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivosAjusInvByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetMotivosAjusInvByIdCompleted with the DataSet reply and the caller's
                ' token.
                RaiseEvent GetMotivosAjusInvByIdCompleted(Me, New GetMotivosAjusInvByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends seven values and returns the service's String reply. This is the longest argument
        ''' list in the file, so its order carries the most risk when editing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertarMotivosAjustesInv", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertarMotivosAjustesInv(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal CuentaContable As String, ByVal Descripcion As String, ByVal Activo As Boolean, ByVal Tipo As String, ByVal usuario As String) As String
            ' Order is CodigoMotivo, NombreMotivo, CuentaContable, Descripcion, Activo, Tipo,
            ' usuario. Swapping two adjacent String values such as CuentaContable and Descripcion
            ' still compiles and runs, but each value would be stored under the other's element.
            Dim results() As Object = Me.Invoke("InsertarMotivosAjustesInv", New Object() {CodigoMotivo, NombreMotivo, CuentaContable, Descripcion, Activo, Tipo, usuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertarMotivosAjustesInvAsync(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal CuentaContable As String, ByVal Descripcion As String, ByVal Activo As Boolean, ByVal Tipo As String, ByVal usuario As String)
            ' Forwards all seven values in the same order, adding Nothing as the user state.
            Me.InsertarMotivosAjustesInvAsync(CodigoMotivo, NombreMotivo, CuentaContable, Descripcion, Activo, Tipo, usuario, Nothing)
        End Sub
        
        Public Overloads Sub InsertarMotivosAjustesInvAsync(ByVal CodigoMotivo As String, ByVal NombreMotivo As String, ByVal CuentaContable As String, ByVal Descripcion As String, ByVal Activo As Boolean, ByVal Tipo As String, ByVal usuario As String, ByVal userState As Object)
            If (Me.InsertarMotivosAjustesInvOperationCompleted Is Nothing) Then
                Me.InsertarMotivosAjustesInvOperationCompleted = AddressOf Me.OnInsertarMotivosAjustesInvOperationCompleted
            End If
            ' The seven-element array must match the blocking form's array exactly. Position 5
            ' holds the boxed Activo Boolean, and every other position holds a String.
            Me.InvokeAsync("InsertarMotivosAjustesInv", New Object() {CodigoMotivo, NombreMotivo, CuentaContable, Descripcion, Activo, Tipo, usuario}, Me.InsertarMotivosAjustesInvOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertarMotivosAjustesInvOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertarMotivosAjustesInvCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event fires for success, fault and cancellation alike, and handlers
                ' distinguish these through Error and Cancelled.
                RaiseEvent InsertarMotivosAjustesInvCompleted(Me, New InsertarMotivosAjustesInvCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Requests deletion of one code and returns the service's String reply as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteMotivoAjusteInv", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMotivoAjusteInv(ByVal CodigoMotivo As String) As String
            ' Invoke throws on a fault here. The asynchronous form, by contrast, reports the fault
            ' through Error.
            Dim results() As Object = Me.Invoke("DeleteMotivoAjusteInv", New Object() {CodigoMotivo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteMotivoAjusteInvAsync(ByVal CodigoMotivo As String)
            ' Forwards with a Nothing user state.
            Me.DeleteMotivoAjusteInvAsync(CodigoMotivo, Nothing)
        End Sub
        
        Public Overloads Sub DeleteMotivoAjusteInvAsync(ByVal CodigoMotivo As String, ByVal userState As Object)
            If (Me.DeleteMotivoAjusteInvOperationCompleted Is Nothing) Then
                Me.DeleteMotivoAjusteInvOperationCompleted = AddressOf Me.OnDeleteMotivoAjusteInvOperationCompleted
            End If
            ' Starts the deletion in the background with the cached callback and the caller's
            ' token.
            Me.InvokeAsync("DeleteMotivoAjusteInv", New Object() {CodigoMotivo}, Me.DeleteMotivoAjusteInvOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteMotivoAjusteInvOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteMotivoAjusteInvCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises DeleteMotivoAjusteInvCompleted only when a handler is attached at the
                ' moment the request finishes.
                RaiseEvent DeleteMotivoAjusteInvCompleted(Me, New DeleteMotivoAjusteInvCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
